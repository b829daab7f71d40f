/*
 * Holds seven text properties for one record, CODIGO among them, so even the code arrives as a
 * string and every field stays null until set.
 */
namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysAbonadosServices
{
    public class AbonadoCarnetDTO
    {
        public string GRABACION { get; set; }
        public string INSTALACION { get; set; }
        public string TEXTO { get; set; }
        public string CODIGO { get; set; }
        public string NOMBRE { get; set; }
        public string APELLIDOS { get; set; }
        public string TIPOIMPRESORA { get; set; }
    }
}
