/*
 * Row holding the nullable decimals CODDEVOLUCION and MOSTRAR alongside the text columns
 * MOTIVODEVOLUCION and CODDEVOLUCIONSEPA, with no logic.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysMovtosDevoluciones
{
    public class MotivoDevolucionDTO2
    {
        public Nullable<decimal> CODDEVOLUCION { get; set; }
        public string MOTIVODEVOLUCION { get; set; }
        public Nullable<decimal> MOSTRAR { get; set; }
        public string CODDEVOLUCIONSEPA { get; set; }
    }
}
