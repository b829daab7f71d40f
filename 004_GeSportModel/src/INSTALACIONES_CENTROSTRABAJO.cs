/*
 * Links a decimal CODINSTALACION to a CENTRO_TRABAJO string, with no logic.
 */
namespace GeSportModel
{
    public partial class INSTALACIONES_CENTROSTRABAJO
    {
        public decimal CODINSTALACION { get; set; }
        public string CENTRO_TRABAJO { get; set; }
    }
}
