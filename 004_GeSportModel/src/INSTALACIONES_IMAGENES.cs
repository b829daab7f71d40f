/*
 * Holds only a decimal CODINSTALACION, which is zero until assigned, with no logic.
 */
namespace GeSportModel
{
    public partial class INSTALACIONES_IMAGENES
    {
        public decimal CODINSTALACION { get; set; }
    }
}
