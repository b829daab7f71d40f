
/*
 * Pairs a CODINSTALACION with a CODIGO; both are non-nullable decimals.
 */
namespace GeSportModel.Application.SQLResults
{
    public class Huecos_codigosDTO
    {

        public decimal CODINSTALACION { get; set; }

        public decimal CODIGO { get; set; }
    }


}
