/*
 * Data holder pairing a CODIGO_PRODUCTOR string with a required FECHA.
 */
using System;

namespace GeSportModel
{
    public partial class TRABAJADORES_DIAS_EFECTIVOS
    {
        public string CODIGO_PRODUCTOR { get; set; }
        public System.DateTime FECHA { get; set; }
    }
}
