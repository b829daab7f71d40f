/*
 * Carries one travel-expense task with no checks. FECHA can't be null, but the trip dates and
 * every amount can, so a null means the value was never given, which is not the same as 0.
 */
using System;

namespace GeSportModel.Application.FlujoGastosDesplazamientoDTOs
{
    public class Tarea_GastosDesplazamiento_DTO
    {

        public long IDTAREA { get; set; }
        public DateTime FECHA { get; set; }
        public string CODIGOTRABAJADOR { get; set; }
        public string EMAIL { get; set; }
        public string DEPARTAMENTO { get; set; }
        public DateTime? FECHA_INICIO { get; set; }
        public DateTime? FECHA_FIN { get; set; }
        /// <summary>
        /// Summing these nullable amounts with + gives null if any one is null. For example, PEAJE
        /// 5 plus PARKING null gives null, not 5, unless each null is treated as 0 first.
        /// </summary>
        public decimal? KILOMETROS { get; set; }
        public decimal? IMPORTE_KILOMETROS { get; set; }
        public decimal? MEDIA_DIETA { get; set; }
        public decimal? DIETA_COMPLETA { get; set; }
        public decimal? PEAJE { get; set; }
        public decimal? TAXI_BUS { get; set; }
        public decimal? PARKING { get; set; }
        public decimal? COMBUSTIBLE { get; set; }
        public string DESCRIPCION { get; set; }
        public int CODEMPRESA { get; set; }
        public int CODINSTALACION { get; set; }
        public int CODUSUARIO { get; set; }
        public string MOTIVO_RECHAZO { get; set; }
    }
}
