/*
 * Data holder with optional MAJOR, MINOR and REVISION numbers, and optional ID_PROMO, IDDOC and
 * IDPTSESION decimals. It also has a URL_SIGNES string and a required ULTIDZERTIFIKA decimal that
 * defaults to 0.
 */
using System;

namespace GeSportModel
{
    public partial class VERSION
    {
        public Nullable<decimal> MAJOR { get; set; }
        public Nullable<decimal> MINOR { get; set; }
        public Nullable<decimal> REVISION { get; set; }
        /// <summary>
        /// FECHA, FECHAUSOS and FECHAPROPUESTAS are strings, so no date parsing happens here.
        /// </summary>
        public string FECHA { get; set; }
        public string FECHAUSOS { get; set; }
        public Nullable<decimal> ID_PROMO { get; set; }
        public Nullable<decimal> IDDOC { get; set; }
        public Nullable<decimal> IDPTSESION { get; set; }
        public string URL_SIGNES { get; set; }
        public decimal ULTIDZERTIFIKA { get; set; }
        public string FECHAPROPUESTAS { get; set; }
    }
}
