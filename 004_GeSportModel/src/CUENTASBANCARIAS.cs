/*
 * One row keyed by the non-null BANCOID, splitting its number into nullable decimal parts plus
 * CODCONTROL and CODPAIS strings.
 */
namespace GeSportModel
{
    using System;
    
    public partial class CUENTASBANCARIAS
    {
        public decimal BANCOID { get; set; }
        /// <summary>
        /// A decimal keeps no leading zeros, so a part read as 0049 is stored as 49 and must be
        /// padded again for fixed-width text.
        /// </summary>
        public Nullable<decimal> CODBANCO { get; set; }
        public Nullable<decimal> CODAGENCIA { get; set; }
        public Nullable<decimal> DC { get; set; }
        public Nullable<decimal> CUENTA { get; set; }
        public Nullable<bool> ENVIADO { get; set; }
        public Nullable<decimal> CODEMPRESA { get; set; }
        public string CODCONTROL { get; set; }
        public string CODPAIS { get; set; }
    }
}
