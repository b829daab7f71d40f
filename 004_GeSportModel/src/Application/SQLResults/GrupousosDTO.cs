
/*
 * Pairs two non-nullable decimals, GRUPO and CODUSUARIO, both 0 until set.
 */
namespace GeSportModel.Application.SQLResults
{
    public class GrupousosDTO 
    {


        public decimal GRUPO { get; set; }

        public decimal CODUSUARIO { get; set; }
    }


}
