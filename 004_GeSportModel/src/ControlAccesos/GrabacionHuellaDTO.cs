/*
 * Carries two HUELLA strings for a client CODIGO at one installation, with both codes as long.
 */
namespace GeSportModel.ControlAccesos
{
    public class GrabacionHuellaDTO
    {
        public long CODINSTALACION { get; set; }
        public long CODIGO { get; set; }
        public string HUELLA1 { get; set; }
        public string HUELLA2 { get; set; }
    }


}
