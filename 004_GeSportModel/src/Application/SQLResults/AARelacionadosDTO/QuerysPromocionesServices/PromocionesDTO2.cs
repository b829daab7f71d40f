/*
 * Row of a nullable FECHA, DESCRIPCION, CODAMIGO, BENEFICIARIO, DOCUMENTO, ID_AMIGO, ID_PROMOCION
 * and TIPO.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysPromocionesServices
{
    public class PromocionesDTO2
    {
        public Nullable<System.DateTime> FECHA { get; set; }
        public string DESCRIPCION { get; set; }
        public Nullable<decimal> CODAMIGO { get; set; }
        public string BENEFICIARIO { get; set; }
        public string DOCUMENTO { get; set; }
        public Nullable<decimal> ID_AMIGO { get; set; }
        public Nullable<decimal> ID_PROMOCION { get; set; }
        public string TIPO { get; set; }

        /// <summary>
        /// CODINSTALACION_AMIGO is a plain int, so it reads 0 rather than null when unset.
        /// </summary>
        public int CODINSTALACION_AMIGO { get; set; }
    }
}
