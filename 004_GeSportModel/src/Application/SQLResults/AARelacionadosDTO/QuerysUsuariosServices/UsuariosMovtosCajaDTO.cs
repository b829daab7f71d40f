/*
 * Row with a nullable CodUsuario, CodDepartamento, Cantidad and Importe, a CodEmpresa, and Nombre
 * and Usuario text.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysUsuariosServices
{
    public class UsuariosMovtosCajaDTO
    {
        public Nullable<decimal> CodUsuario { get; set; }
        /// <summary>
        /// CodEmpresa is the only non-nullable number here, so it reads 0 when unset.
        /// </summary>
        public decimal CodEmpresa { get; set; }
        public Nullable<decimal> CodDepartamento { get; set; }
        public Nullable<decimal> Cantidad { get; set; }
        public Nullable<decimal> Importe { get; set; }
        public string Nombre { get; set; }
        public string Usuario { get; set; }
    }
}
