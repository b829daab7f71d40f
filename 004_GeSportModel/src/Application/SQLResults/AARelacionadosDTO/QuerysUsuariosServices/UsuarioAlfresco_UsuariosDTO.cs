/*
 * User row holding CODINSTALACION, USUARIO, PASSWORD, a nullable ACCESO, CODUSUARIO, FECHABAJA,
 * and the personal fields DNI, CODIGO_TRABAJADOR, NOMBRE, APELLIDOS and EMAIL.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysUsuariosServices
{
    public class UsuarioAlfresco_UsuariosDTO
    {
        public decimal CODINSTALACION { get; set; }
        public string USUARIO { get; set; }
        public string PASSWORD { get; set; }
        public Nullable<decimal> ACCESO { get; set; }
        public decimal CODUSUARIO { get; set; }
        /// <summary>
        /// FECHABAJA is nullable, so null means no date was recorded.
        /// </summary>
        public Nullable<System.DateTime> FECHABAJA { get; set; }
        public string DNI { get; set; }
        public string CODIGO_TRABAJADOR { get; set; }
        public string NOMBRE { get; set; }
        public string APELLIDOS { get; set; }
        public string EMAIL { get; set; }
    }
}
