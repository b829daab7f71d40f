/*
 * Row of CODINSTALACION, CODUSUARIO, DESCRIPCION, IMPORTE and HORA; the numbers and HORA are
 * non-nullable, reading 0 and DateTime.MinValue when unset.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysTraspasoCajaServices
{
    public class TraspasoCajaDTO2
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODUSUARIO { get; set; }
        public string DESCRIPCION { get; set; }
        public decimal IMPORTE { get; set; }
        public System.DateTime HORA { get; set; }
    }
}
