/*
 * Receives one result row; EDAD is the only non-nullable property, so it reads 0 when unset, and
 * it is not computed from FECHANACIM here.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysAbonadosServices
{
    public class AbonadosEdadesDTO
    {
        public decimal? CODIGO { get; set; }
        public string APELLIDOS { get; set; }
        public string NOMBRE { get; set; }
        public DateTime? FECHANACIM { get; set; }
        public decimal EDAD { get; set; }
        public string DIRECCION { get; set; }
        public string POBLACION { get; set; }
        public decimal? TELEFONO1 { get; set; }
        public decimal? TELEFONO2 { get; set; }
        public decimal? CODIGORELACION { get; set; }
    }
}
