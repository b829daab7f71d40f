/*
 * Stores a required CODIGO decimal under a required CODINSTALACION.
 */
namespace GeSportModel
{
    public partial class HUECOS_CODIGOS
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODIGO { get; set; }
    }
}
