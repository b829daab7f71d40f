/*
 * Holds one row of nullable decimal values; only CODINSTALACION and FECHA_INSERCION are
 * non-nullable. Each of ALTAS, BAJAS, RECIBOS, ABONADOS, CURSILLISTAS and VENTAS has an _ANT
 * partner and a matching DESV_ field. Nothing in this class computes the DESV_ values from the
 * others; they are stored as given.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class ResumencentrosDTO
    {
        public decimal CODINSTALACION { get; set; }
        public Nullable<decimal> ALTAS { get; set; }
        public Nullable<decimal> BAJAS { get; set; }
        public Nullable<decimal> RECIBOS { get; set; }
        public Nullable<decimal> ABONADOS { get; set; }
        public Nullable<decimal> CURSILLISTAS { get; set; }
        public System.DateTime FECHA_INSERCION { get; set; }
        public Nullable<decimal> VENTAS { get; set; }
        public Nullable<decimal> ALTAS_ANT { get; set; }
        public Nullable<decimal> BAJAS_ANT { get; set; }
        public Nullable<decimal> RECIBOS_ANT { get; set; }
        public Nullable<decimal> ABONADOS_ANT { get; set; }
        public Nullable<decimal> CURSILLISTAS_ANT { get; set; }
        public Nullable<decimal> VENTAS_ANT { get; set; }
        public Nullable<decimal> DESV_ALTAS { get; set; }
        public Nullable<decimal> DESV_BAJAS { get; set; }
        public Nullable<decimal> DESV_ABON { get; set; }
        public Nullable<decimal> DESV_CURS { get; set; }
        public Nullable<decimal> DESV_VENT { get; set; }
        public Nullable<decimal> DESV_RECIBOS { get; set; }
    }
}
