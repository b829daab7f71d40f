/*
 * Holds a decimal IDDOCUMENTO, an int CODIGO_PROCESO, and non-nullable CODIGO_FECHA and
 * FECHAINSERCION dates that read as DateTime.MinValue until set. FECHA_INICIO_VARIACION,
 * FECHA_FIN_VARIACION and CENTRO_ID are nullable.
 */
using System;

namespace GeSportModel.Application.SQLResults
{

    public class Ids_propuestas_trabajadoresDTO 
    {

        public decimal IDDOCUMENTO { get; set; }

        public int CODIGO_PROCESO { get; set; }

        public DateTime CODIGO_FECHA { get; set; }

        public string DNI { get; set; }

        public DateTime? FECHA_INICIO_VARIACION { get; set; }

        public DateTime? FECHA_FIN_VARIACION { get; set; }

        public decimal? CENTRO_ID { get; set; }

        public DateTime FECHAINSERCION { get; set; }

        public string MANUAL { get; set; }
    }
}
