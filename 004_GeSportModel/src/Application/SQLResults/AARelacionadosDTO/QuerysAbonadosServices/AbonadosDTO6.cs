/*
 * Carries four text properties, APELLIDOS, NOMBRE, DNI and CURSILLISTA, with no numeric key.
 */
namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysAbonadosServices
{
    public class AbonadosDTO6
    {
        public string APELLIDOS { get; set; }
        public string NOMBRE { get; set; }
        public string DNI { get; set; }
        public string CURSILLISTA { get; set; }
    }
}
