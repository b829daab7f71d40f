
/*
 * Pairs a decimal CODPAGO with NOMBRE; FpagoDTOInteger holds the same fields with an int CODPAGO.
 */
namespace GeSportModel.Application.SQLResults
{
    public class FpagoDTO  
    {

        public decimal CODPAGO { get; set; }

        public string NOMBRE { get; set; }
    }
}
