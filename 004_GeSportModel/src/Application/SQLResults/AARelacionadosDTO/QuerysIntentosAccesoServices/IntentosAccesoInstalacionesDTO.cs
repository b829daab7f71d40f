/*
 * A plain holder of a nullable Fec date with Mensaje and INSTALACION text. INSTALACION is a string
 * here, not a numeric code like the CODINSTALACION fields elsewhere.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysIntentosAccesoServices
{
    public partial class IntentosAccesoInstalacionesDTO
    {
        public DateTime? Fec { get; set; }
        public string Mensaje { get; set; }
        public string INSTALACION { get; set; }
    }
}
