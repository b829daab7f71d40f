/*
 * Flat row combining NOMBRE and APELLIDOS, monitor fields, pending minutes, FECHA, and a concept
 * code with its DESCRIPCION.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysPTServices
{
    public class GetPtAbonado
    {
        /// <summary>
        /// CODIGO is a non-nullable long, so it reads 0 when unset.
        /// </summary>
        public long CODIGO { get; set; }
        public string NOMBRE { get; set; }
        public string APELLIDOS { get; set; }
        public Nullable<decimal> MINUTOSPENDIENTES { get; set; }
        public Nullable<decimal> CODMONITOR { get; set; }
        public string MONITOR { get; set; }
        /// <summary>
        /// FINALIZADO is a nullable decimal here, whereas GetPtCodInstCod carries it as a nullable
        /// bool.
        /// </summary>
        public Nullable<decimal> FINALIZADO { get; set; }
        public Nullable<System.DateTime> FECHA { get; set; }
        public Nullable<decimal> CODCONCEPTO { get; set; }
        public string DESCRIPCION { get; set; }
    }
}
