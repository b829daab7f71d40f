/*
 * Data holder in which every property is a string, including CODIGO and CODINSTALACION, unlike the
 * decimal codes in most of the classes above.
 */
namespace GeSportModel
{
    public partial class VIP
    {
        public string CODIGO { get; set; }
        public string CODTARJETA { get; set; }
        public string NOMBRE { get; set; }
        public string APELLIDOS { get; set; }
        public string DESCRIPCION { get; set; }
        public string CODINSTALACION { get; set; }
    }
}
