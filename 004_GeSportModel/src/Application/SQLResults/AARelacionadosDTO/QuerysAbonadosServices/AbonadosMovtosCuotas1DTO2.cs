/*
 * Receives a result row that shares only CODIGO with AbonadosMovtosCuotas1DTO;
 * USERULTIMAMODIFICACION is a nullable decimal rather than text.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysAbonadosServices
{
    public class AbonadosMovtosCuotas1DTO2
    {
        public decimal? CODIGO { get; set; }
        public DateTime? FECBAJA { get; set; }
        public string MOVIMIENTO { get; set; }
        public decimal? CODMOTIVO { get; set; }
        public decimal? USERULTIMAMODIFICACION { get; set; }
        public DateTime? FECULTIMAMODIFICACION { get; set; }
    }
}
