/*
 * Holds two decimal codes, a nullable FECHA_ALTA and a MOTIVO string, the same shape as
 * Acceso_sin_huellaDTO.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class Acceso_simuladoDTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODIGO { get; set; }
        public Nullable<System.DateTime> FECHA_ALTA { get; set; }
        public string MOTIVO { get; set; }
    }
}
