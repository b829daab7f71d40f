/*
 * Links a decimal CODINSTALACION to a DELEGACION string, with no logic.
 */
namespace GeSportModel
{
    public partial class INSTALACIONES_DELEGACIONES
    {
        public decimal CODINSTALACION { get; set; }
        public string DELEGACION { get; set; }
    }
}
