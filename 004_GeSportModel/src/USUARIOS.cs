/*
 * Data holder for a user row with USUARIO and PASSWORD strings, an ACCESO level, validity,
 * language, low date, personal fields and ROL_INTRANET. Only CODINSTALACION and CODUSUARIO are
 * required; everything else may be null.
 */
using System;

namespace GeSportModel
{
    public partial class USUARIOS
    {
        public string USUARIO { get; set; }
        public string PASSWORD { get; set; }
        public Nullable<decimal> ACCESO { get; set; }
        public decimal CODINSTALACION { get; set; }
        public decimal CODUSUARIO { get; set; }
        public Nullable<System.DateTime> ULTFECHA { get; set; }
        /// <summary>
        /// VALIDO is a nullable decimal held apart from FECHABAJA, and nothing here links the two.
        /// </summary>
        public Nullable<decimal> VALIDO { get; set; }
        public string IDIOMA { get; set; }
        public Nullable<System.DateTime> FECHABAJA { get; set; }
        public string DNI { get; set; }
        public string MONITOR { get; set; }
        public string CODIGO_TRABAJADOR { get; set; }
        public string EMAIL { get; set; }
        public string NOMBRE { get; set; }
        public string APELLIDOS { get; set; }
        public Nullable<decimal> ROL_INTRANET { get; set; }
        public Nullable<System.DateTime> FECHA_INSERCION { get; set; }
    }
}
