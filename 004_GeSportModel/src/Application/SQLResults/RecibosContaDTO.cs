
/*
 * Carries one row using plain CLR types instead of decimal: FECHA and CODIGO are strings, IMPORTE
 * is a double, and the codes are int or long.
 */
namespace GeSportModel.Application.SQLResults
{
    public class RecibosContaDTO
    {
        public int CODINSTALACION { get; set; }
        public int CODEMPRESA { get; set; }
        public string FORMA_PAGO { get; set; }
        public string  NUMTICKET { get; set; }
        public string CODIGO { get; set; }
        /// <summary>
        /// FECHA stays as text, so nothing here parses it or checks its format.
        /// </summary>
        public string FECHA { get; set; }
        public double   IMPORTE { get; set; }
        public long CODCONCEPTO { get; set; }
        public long NUMLINEA { get; set; }
    }
}
