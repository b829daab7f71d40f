
/*
 * Holds two decimal codes and a string CODESTETICA, with no nullable members.
 */
namespace GeSportModel.Application.SQLResults
{
    public class AgrupesteticaDTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODCONCEPTO { get; set; }
        public string CODESTETICA { get; set; }
    }
}
