/*
 * Pairs a required GRUPO decimal with a required CODUSUARIO decimal.
 */
namespace GeSportModel
{
    public partial class GRUPOUSOS
    {
        public decimal GRUPO { get; set; }
        public decimal CODUSUARIO { get; set; }
    }
}
