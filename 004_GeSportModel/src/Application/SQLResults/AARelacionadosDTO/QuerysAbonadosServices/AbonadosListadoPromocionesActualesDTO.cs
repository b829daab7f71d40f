/*
 * Receives one result row that holds two parallel sets of columns, the second marked by an _amigo
 * suffix; every numeric and date property is nullable, so either set can be entirely null.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysAbonadosServices
{
    public class AbonadosListadoPromocionesActualesDTO
    {
        public decimal? codinst { get; set; }
        public string instalacion { get; set; }
        public DateTime? fecha { get; set; }
        public decimal? id_promo { get; set; }
        public string promocion { get; set; }
        public decimal? codigo { get; set; }
        public decimal? imp_descuento { get; set; }
        public DateTime? fecaltarecibos { get; set; }
        /// <summary>
        /// Validado is capitalised while validado_amigo is not, so any code that matches by name
        /// must follow each spelling.
        /// </summary>
        public string Validado { get; set; }
        public DateTime? fecalta { get; set; }
        public DateTime? fecbaja { get; set; }
        public decimal? imp_dto_recibo { get; set; }
        public decimal? id_promocion_amigo { get; set; }
        public string promo_amigo { get; set; }
        public decimal? codamigo { get; set; }
        public decimal? dto_amigo { get; set; }
        public DateTime? fecaltarecbamigo { get; set; }
        public string validado_amigo { get; set; }
        public DateTime? fecalta_amigo { get; set; }
        public DateTime? fecbaja_amigo { get; set; }
        public decimal? imp_dtp_recibo_amigo { get; set; }
        /// <summary>
        /// codinstalacion_amigo is nullable and separate from codinst, so the two values can differ
        /// or be missing independently.
        /// </summary>
        public decimal? codinstalacion_amigo { get; set; }
    }
}
