
/*
 * Holds three strings, COD_DISTRITO, COD_CONCELHO and NOMBRE_CONCELHO, with no numeric members.
 */
namespace GeSportModel.Application.SQLResults
{
    public class Concelhos_ptDTO
    {
        public string COD_DISTRITO { get; set; }
        public string COD_CONCELHO { get; set; }
        public string NOMBRE_CONCELHO { get; set; }
    }
}
