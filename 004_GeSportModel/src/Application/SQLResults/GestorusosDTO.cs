
/*
 * Pairs two non-nullable decimals, PERFIL and ACCESO, both 0 until set.
 */
namespace GeSportModel.Application.SQLResults
{
    public class GestorusosDTO 
    {

        public decimal PERFIL { get; set; }

        public decimal ACCESO { get; set; }

    }


}
