/*
 * Holds only a decimal CODINSTALACION, which is zero until assigned, with no logic.
 */
namespace GeSportModel
{
    public partial class INSTALACIONES_RECIBOS_24H
    {
        public decimal CODINSTALACION { get; set; }
    }
}
