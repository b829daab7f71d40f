
/*
 * Holds three strings, NOMBRE, APELLIDOS and DNI, each of which is null until set.
 */
namespace GeSportModel.Application.SQLResults
{
    public class RobinsonsDTO
    {
        public string NOMBRE { get; set; }
        public string APELLIDOS { get; set; }
        public string DNI { get; set; }  
    }
}
