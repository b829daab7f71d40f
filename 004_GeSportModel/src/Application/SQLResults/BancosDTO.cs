
/*
 * Holds a required decimal CODBANCO beside a CODBANCOTXT string, plus BANCO, NIF, SWIFT and PAIS
 * strings.
 */
namespace GeSportModel.Application.SQLResults
{
    public class BancosDTO
    {
        public decimal CODBANCO { get; set; }
        public string BANCO { get; set; }
        public string NIF { get; set; }
        public string SWIFT { get; set; }
        public string CODBANCOTXT { get; set; }
        public string PAIS { get; set; }
    }
}
