/*
 * Holds an optional int CODIGO, name, MOTIVO and EMAIL text, and optional FECALTA and FECBAJA
 * DateTime values.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysCursosServices
{
    public class LisErroresCursillistasDTO
    {
        public Nullable<int> CODIGO { get; set; }
        public string NOMBRE { get; set; }
        public string APELLIDOS { get; set; }
        public string MOTIVO { get; set; }
        public Nullable<System.DateTime> FECALTA { get; set; }
        public Nullable<System.DateTime> FECBAJA { get; set; }
        public string EMAIL { get; set; }
        /// <summary>
        /// TELEFONO1 and TELEFONO2 are strings here, while the AbonadosDTO classes type them as
        /// Nullable&lt;decimal&gt;.
        /// </summary>
        public string TELEFONO1 { get; set; }
        public string TELEFONO2 { get; set; }
    }
}
