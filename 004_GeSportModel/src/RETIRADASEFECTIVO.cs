/*
 * Data class keyed on its first seven properties in Column order 0 to 6. FECHADEVOLUCION, CODCAJA
 * and CODUSUARIO lie outside the key.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace GeSportModel
{
    public class RETIRADASEFECTIVO
    {
            [Key, Column(Order = 0)]
            public decimal CODINSTALACION { get; set; }
            [Key, Column(Order = 1)]
            public decimal ID { get; set; }
            [Key, Column(Order = 2)]
            public string DNI { get; set; }
            [Key, Column(Order = 3)]
            public string NOMBRE { get; set; }
            [Key, Column(Order = 4)]
            public string CONCEPTO { get; set; }
            [Key, Column(Order = 5)]
            public decimal? IMPORTE { get; set; }
            [Key, Column(Order = 6)]
            public DateTime? FECHAINICIO { get; set; }
        
            /// <summary>
            /// These three are not key parts, so filling in FECHADEVOLUCION later changes a row
            /// without changing its identity. A change to IMPORTE or FECHAINICIO, by contrast,
            /// changes the key.
            /// </summary>
            public DateTime? FECHADEVOLUCION { get; set; }
            public decimal? CODCAJA { get; set; }
            public decimal? CODUSUARIO { get; set; }
    }
}
