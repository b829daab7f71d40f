/*
 * Maps a required CODCONCEPTO decimal to a DESCRIPCION string.
 */
namespace GeSportModel
{
    public partial class GASTOS
    {
        public decimal CODCONCEPTO { get; set; }
        public string DESCRIPCION { get; set; }
    }
}
