/*
 * Holds one row with a non-nullable ID_MAQUINA and FECHA. BLANCO_NEGRO, COLOR, CODINSTALACION and
 * FECHA_INSERCION are nullable and stay null until set.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class Contadores_impresionDTO  
    {

        public DateTime FECHA { get; set; }

        public decimal? BLANCO_NEGRO { get; set; }

        public decimal? COLOR { get; set; }

        public decimal ID_MAQUINA { get; set; }

        public string NUMERO_SERIE { get; set; }

        public decimal? CODINSTALACION { get; set; }

        public DateTime? FECHA_INSERCION { get; set; }
    }
}
