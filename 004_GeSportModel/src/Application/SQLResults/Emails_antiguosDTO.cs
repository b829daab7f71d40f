
/*
 * Pairs a non-nullable CODINSTALACION and a nullable CODIGO with an EMAIL string.
 */
namespace GeSportModel.Application.SQLResults
{
    public class Emails_antiguosDTO 
    {

        public decimal CODINSTALACION { get; set; }

        public decimal? CODIGO { get; set; }

        public string EMAIL { get; set; }
    }
}
