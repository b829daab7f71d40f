
/*
 * Holds one row with a non-nullable BANCOID. CODBANCO, CODAGENCIA, DC and CUENTA are separate
 * nullable decimals, and CODCONTROL and CODPAIS are strings.
 */
namespace GeSportModel.Application.SQLResults
{
    public class CuentasbancariasDTO
    {
        public decimal BANCOID { get; set; }

        public decimal? CODBANCO { get; set; }

        public decimal? CODAGENCIA { get; set; }

        public decimal? DC { get; set; }

        public decimal? CUENTA { get; set; }

        public bool? ENVIADO { get; set; }

        public decimal? CODEMPRESA { get; set; }

        public string CODCONTROL { get; set; }

        public string CODPAIS { get; set; }
    }
}
