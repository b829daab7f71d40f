/*
 * Row with the nullable ints CODSESION, CODINSTALACION and CODEMPRESA, a nullable decimal CODIGO,
 * and NUMRECIBO, SMS, name and telephone text.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysReciboServices
{
    public class TEMP_RECIBOS_DVDTO
    {
        public Nullable<int> CODSESION { get; set; }
        public Nullable<int> CODINSTALACION { get; set; }
        public Nullable<decimal> CODIGO { get; set; }
        public Nullable<int> CODEMPRESA { get; set; }
        public string NUMRECIBO { get; set; }
        public string SMS { get; set; }
        public string NOMBRE { get; set; }
        public string APELLIDOS { get; set; }
        /// <summary>
        /// The telephones are strings here, unlike the numeric ones in DevRecibosControlerDTO1.
        /// </summary>
        public string TELEFONO1 { get; set; }
        public string TELEFONO2 { get; set; }
    }
}
