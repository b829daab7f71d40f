/*
 * Pairs required decimal CODIGO and CODCUOTA with name and INSTALACION text; the codes read 0 when
 * unset, FECNACIM null.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysAbonadosServices
{
    public class AbonadosCuotasDTO
    {
        public decimal CODIGO { get; set; }
        public decimal CODCUOTA { get; set; }
        public string APELLIDOS { get; set; }
        public string NOMBRE { get; set; }
        public Nullable<System.DateTime> FECNACIM { get; set; }
        public string INSTALACION { get; set; }
    }
}
