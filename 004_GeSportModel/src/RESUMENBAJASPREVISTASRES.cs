/*
 * Data class keyed on all three properties. The same CODINSTALACION and FECHA_INSERCION with a
 * different TOTAL therefore counts as a different row.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace GeSportModel
{
    public class RESUMENBAJASPREVISTASRES
    {
        [Key, Column(Order = 0)]
        public decimal? CODINSTALACION { get; set; }   
        [Key, Column(Order = 1)]
        public decimal? TOTAL { get; set; } 
        [Key, Column(Order = 2)]
        public DateTime FECHA_INSERCION { get; set; }   
}
}
