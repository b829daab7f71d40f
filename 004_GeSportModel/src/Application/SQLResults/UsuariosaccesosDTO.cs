/*
 * Holds menu entries like PerfilesAccesosDTO, but carries CODINSTALACION and CODUSUARIO instead of
 * PERFIL, and PADRE where that type has KEYMENU_POR.
 */
using System;
namespace GeSportModel.Application.SQLResults {
    public  class UsuariosaccesosDTO {
        public  decimal CODINSTALACION { get; set; }
        public  decimal CODUSUARIO { get; set; }
        public  string KEYMENU { get; set; }
        public  string NOMBREMENU { get; set; }
        public  Nullable<decimal> VISIBLE { get; set; }
        public  Nullable<decimal> ULTCONSULTA { get; set; }
        public  string PADRE { get; set; }
    }
}
