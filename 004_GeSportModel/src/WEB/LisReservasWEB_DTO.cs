/*
 * Flat transfer object with no logic: int CODINSTALACION, long CODIGO, three strings and a
 * non-nullable DateTime FECHA.
 */
using System;

namespace GeSportModel.WEB
{
    public class LisReservasWEB_DTO
    {
        public int CODINSTALACION { get; set; }
        public long CODIGO { get; set; }
        public string NOMBRE { get; set; }
        public string APELLIDOS { get; set; }
        public string ACTIVIDAD { get; set; }
        public DateTime FECHA { get; set; }
    }
}
