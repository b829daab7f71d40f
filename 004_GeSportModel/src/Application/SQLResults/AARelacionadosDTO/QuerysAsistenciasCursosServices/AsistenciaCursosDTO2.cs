/*
 * A plain holder for one record of ID, APELLIDOS, NOMBRE and ASISTENCIA. ASISTENCIA is kept as a
 * string, not as a number or a bool.
 */
namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysAsistenciasCursosServices
{
    public partial class AsistenciaCursosDTO2
    {
        public decimal ID { get; set; }
        public string APELLIDOS { get; set; }
        public string NOMBRE { get; set; }
        public string ASISTENCIA { get; set; }
    }
}
