/*
 * Data class keyed on the three strings NOMBRE, APELLIDOS and DNI, in that order. It has no other
 * fields.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace GeSportModel
{
    public class ROBINSONS
    {
        [Key, Column(Order = 0)]
        public String NOMBRE { get; set; }
        [Key, Column(Order = 1)]
        public String APELLIDOS { get; set; }
        [Key, Column(Order = 2)]
        public String DNI { get; set; }
     
    }
}
