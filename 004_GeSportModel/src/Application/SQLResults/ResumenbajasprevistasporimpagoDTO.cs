/*
 * Holds one row. CODINSTALACION, CODIGO, FECALTA and FECHA_INSERCION are non-nullable and read 0
 * or DateTime.MinValue until set, while TELEFONO1 and TELEFONO2 may be null.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class ResumenbajasprevistasporimpagoDTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODIGO { get; set; }
        public string NOMBRE { get; set; }
        public string APELLIDOS { get; set; }
        public System.DateTime FECALTA { get; set; }
        public Nullable<decimal> TELEFONO1 { get; set; }
        public Nullable<decimal> TELEFONO2 { get; set; }
        public System.DateTime FECHA_INSERCION { get; set; }
    }
}
