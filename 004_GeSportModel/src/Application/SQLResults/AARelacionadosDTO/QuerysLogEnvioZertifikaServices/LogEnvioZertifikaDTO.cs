/*
 * A plain holder in which every property is nullable or a string, so any field may be absent.
 * Names such as FEChA_ENVIO must be matched exactly as written, including case, when mapped by
 * name.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysLogEnvioZertifikaServices
{
    public partial class LogEnvioZertifikaDTO
    {
        public decimal? ID { get; set; }
        public string CODIGO { get; set; }
        public DateTime? FEChA_ENVIO { get; set; }
        public string TIPO_DOCUMENTO { get; set; }
        public string RESPUETA { get; set; }
        public decimal? CODINSTALACION { get; set; }
        public string SUPERAFIT { get; set; }
    }

}
