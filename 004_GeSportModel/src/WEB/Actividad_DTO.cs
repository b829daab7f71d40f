/*
 * Plain data holder pairing long ACTIVIDAD_ID and PLANIFICACION_SALA_ID with a NOMBRE.
 */
namespace GeSportModel.WEB
{
    public class Actividad_DTO
    {
        public long ACTIVIDAD_ID { get; set; }
        public string NOMBRE { get; set; }
        public long PLANIFICACION_SALA_ID { get; set; }
    }
}
