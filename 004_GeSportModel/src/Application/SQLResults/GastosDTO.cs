
/*
 * Pairs a non-nullable decimal CODCONCEPTO with a DESCRIPCION string.
 */
namespace GeSportModel.Application.SQLResults
{
    public class GastosDTO 
    {

        public decimal CODCONCEPTO { get; set; }

        public string DESCRIPCION { get; set; }
    }
}
