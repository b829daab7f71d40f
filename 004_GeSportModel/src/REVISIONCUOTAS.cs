/*
 * Data class keyed on CODINSTALACION and CODIGO, allowing one row per pair, with optional
 * FECHA_GRABACION and USUARIO.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace GeSportModel
{
    public class REVISIONCUOTAS
    {
        [Key, Column(Order = 0)]
        public decimal CODINSTALACION { get; set; }

        [Key, Column(Order = 1)]
        public decimal CODIGO { get; set; }

        public DateTime? FECHA_GRABACION { get; set; }

        public decimal? USUARIO { get; set; }
    }
}
