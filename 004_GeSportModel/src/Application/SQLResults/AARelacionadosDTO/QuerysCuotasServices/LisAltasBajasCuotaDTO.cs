/*
 * Holds DESCRIPCION text with seven nullable decimals: CODINSTALACION and the ALTAS, ALTASABON,
 * BAJAS, BAJASABON, ABONADOS and USUARIOS values.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysCuotasServices
{
    public class LisAltasBajasCuotaDTO
    {
        public Nullable<decimal> CODINSTALACION { get; set; }
        public string DESCRIPCION { get; set; }
        /// <summary>
        /// Each figure is nullable, so a missing value reads as null and must be handled before the
        /// figures are added together.
        /// </summary>
        public Nullable<decimal> ALTAS { get; set; }
        public Nullable<decimal> ALTASABON { get; set; }
        public Nullable<decimal> BAJAS { get; set; }
        public Nullable<decimal> BAJASABON { get; set; }
        public Nullable<decimal> ABONADOS { get; set; }
        public Nullable<decimal> USUARIOS { get; set; }
    }
}
