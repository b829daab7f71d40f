/*
 * Receives one result row; edad is held as its own nullable decimal beside fecnacim rather than
 * being derived from it.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysAbonadosServices
{
    public class AbonadosListadoRemesa24H
    {
        public decimal? codinstalacion { get; set; }
        public string instalacion { get; set; }
        public decimal? codigo { get; set; }
        public string nombre { get; set; }
        public string apellidos { get; set; }
        public DateTime? fecnacim { get; set; }
        public decimal? edad { get; set; }
        public DateTime? fecalta { get; set; }
        public DateTime? fecbaja { get; set; }
        public decimal? codcuota { get; set; }
        public string descripcion { get; set; }
        /// <summary>
        /// codigorelacion and relacion are both nullable decimals, while Tipo, the only capitalised
        /// name, is free text.
        /// </summary>
        public decimal? codigorelacion { get; set; }
        public decimal? relacion { get; set; }
        public string Tipo { get; set; }
    }
}
