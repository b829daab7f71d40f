/*
 * Partial per-user configuration row with USUARIO, CONEXION, FOTOPATH, IMPRESORATICKETS,
 * PUERTOCAJON, a nullable INSTALACION and two BANCOPATH entries, all strings except INSTALACION.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysUsuarios_ConfigServices
{
    public partial class Usuarios_ConfigDTO
    {
        public string USUARIO { get; set; }
        public string CONEXION { get; set; }
        public string FOTOPATH { get; set; }
        public string IMPRESORATICKETS { get; set; }
        public string PUERTOCAJON { get; set; }
        public Nullable<decimal> INSTALACION { get; set; }
        public string BANCOPATH { get; set; }
        public string BANCOPATHDEVUELTOS { get; set; }
    }
    
}
