/*
 * Holds two plain holders with no logic. MovtosCuotasCuotasDTO pairs nullable Fecalta and FecBaja
 * with a Descripcion. MovtosCuotasDTO2 adds a non-nullable CODIGO, text fields and upper-case
 * FECALTA and FECBAJA, so name-based mapping must follow each class's casing.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysMovtosCuotasServices
{
    public partial class MovtosCuotasCuotasDTO
    {
        public DateTime? Fecalta { get; set; }
        public DateTime? FecBaja { get; set; }
        public string Descripcion { get; set; }
    }

    public partial class MovtosCuotasDTO2
    {
        public decimal CODIGO { get; set; }
        public string NOMBRE { get; set; }
        public string APELLIDOS { get; set; }
        /// <summary>
        /// ABONO and MODIFICACION are strings, and FECACTUAL is a separate nullable date not tied
        /// to FECALTA or FECBAJA.
        /// </summary>
        public string ABONO { get; set; }
        public DateTime? FECALTA { get; set; }
        public DateTime? FECBAJA { get; set; }
        public string MODIFICACION { get; set; }
        public DateTime? FECACTUAL { get; set; }
    }

}
