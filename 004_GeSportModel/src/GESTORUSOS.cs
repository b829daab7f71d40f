/*
 * Pairs a required PERFIL decimal with a required ACCESO decimal.
 */
namespace GeSportModel
{
    public partial class GESTORUSOS
    {
        public decimal PERFIL { get; set; }
        public decimal ACCESO { get; set; }
    }
}
