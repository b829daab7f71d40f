/*
 * Holds mostly string members, with CODINSTALACION and CODUSUARIO as nullable decimals, so no
 * member here is required. ALTA is typed as a string, not as a flag or a date.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class Alfresco_usuariosDTO
    {
        public Nullable<decimal> CODINSTALACION { get; set; }
        public string NOMBRE { get; set; }
        public string APELLIDOS { get; set; }
        public string DNI { get; set; }
        public string EMAIL { get; set; }
        public string USUARIO { get; set; }
        public string PASSWORD { get; set; }
        public string CODPRODUCTOR { get; set; }
        public string ROL { get; set; }
        public Nullable<decimal> CODUSUARIO { get; set; }
        public string ALTA { get; set; }
    }
}
