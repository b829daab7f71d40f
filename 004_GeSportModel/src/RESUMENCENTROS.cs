/*
 * Data class whose key covers all twenty properties in Column order 0 to 19, so every value,
 * counts included, takes part in identifying a row. The measures come in three sets of six: the
 * current values, the _ANT values and the DESV_ values. Each set covers ALTAS, BAJAS, RECIBOS,
 * ABONADOS, CURSILLISTAS and VENTAS under full or shortened names.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace GeSportModel
{
    public class RESUMENCENTROS
    {
        [Key, Column(Order = 0)]
        public decimal CODINSTALACION { get; set; }
        [Key, Column(Order = 1)]
        public decimal? ALTAS { get; set; }
        [Key, Column(Order = 2)]
        public decimal? BAJAS { get; set; }
        [Key, Column(Order = 3)]
        public decimal? RECIBOS { get; set; }
        [Key, Column(Order = 4)]
        public decimal? ABONADOS { get; set; }
        [Key, Column(Order = 5)]
        public decimal? CURSILLISTAS { get; set; }
        /// <summary>
        /// FECHA_INSERCION sits at order 6, between CURSILLISTAS and VENTAS, so the orders do not
        /// follow the measure sets exactly.
        /// </summary>
        [Key, Column(Order = 6)]
        public DateTime FECHA_INSERCION { get; set; }
        [Key, Column(Order = 7)]
        public decimal? VENTAS { get; set; }
        [Key, Column(Order = 8)]
        public decimal? ALTAS_ANT { get; set; }
        [Key, Column(Order = 9)]
        public decimal? BAJAS_ANT { get; set; }
        [Key, Column(Order = 10)]
        public decimal? RECIBOS_ANT { get; set; }
        [Key, Column(Order = 11)]
        public decimal? ABONADOS_ANT { get; set; }
        [Key, Column(Order = 12)]
        public decimal? CURSILLISTAS_ANT { get; set; }
        [Key, Column(Order = 13)]
        public decimal? VENTAS_ANT { get; set; }
        /// <summary>
        /// Nothing here computes the DESV_ values from the current and _ANT pairs; they are stored
        /// like the rest.
        /// </summary>
        [Key, Column(Order = 14)]
        public decimal? DESV_ALTAS { get; set; }
        [Key, Column(Order = 15)]
        public decimal? DESV_BAJAS { get; set; }
        [Key, Column(Order = 16)]
        public decimal? DESV_ABON { get; set; }
        [Key, Column(Order = 17)]
        public decimal? DESV_CURS { get; set; }
        [Key, Column(Order = 18)]
        public decimal? DESV_VENT { get; set; }
        [Key, Column(Order = 19)]
        public decimal? DESV_RECIBOS { get; set; }
    }
}
