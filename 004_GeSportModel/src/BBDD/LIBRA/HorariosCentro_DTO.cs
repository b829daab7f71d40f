/*
 * Holds one timetable slot for a centre.
 */
namespace GeSportModel.BBDD.LIBRA
{
    public class HorariosCentro_DTO
    {
        public int DIA                 { get; set; }
        /// <summary>
        /// HORA and FECHA are strings, so sorting by them is textual: "9:00" sorts after "10:00".
        /// </summary>
        public string HORA            { get; set; }
        public string FECHA           { get; set; }
        public string ACTIVIDAD        { get; set; }
        public string SALA            { get; set; }
        public string TIPO            { get; set; }
        public int DURACION            { get; set; }
    }
}
