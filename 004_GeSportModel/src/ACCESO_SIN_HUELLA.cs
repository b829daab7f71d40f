/*
 * Has the same four properties and types as ACCESO_SIMULADO: a non-null code pair, an optional
 * FECHA_ALTA and a MOTIVO string.
 */
using System;

namespace GeSportModel
{
    public class ACCESO_SIN_HUELLA
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODIGO { get; set; }
        public Nullable<System.DateTime> FECHA_ALTA { get; set; }
        public string MOTIVO { get; set; }
    }
}
