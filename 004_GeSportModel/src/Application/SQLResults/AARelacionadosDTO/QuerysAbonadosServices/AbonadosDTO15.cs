/*
 * Carries a record with required decimal CODINSTALACION and CODIGO, three optional DateTime
 * values, DESCRIPCION and DESCRIPCION_PT text, name and CODPOSTAL.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysAbonadosServices
{
    public class AbonadosDTO15
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODIGO { get; set; }
        public Nullable<System.DateTime> FECBAJA { get; set; }
        public Nullable<System.DateTime> FECALTA { get; set; }
        public Nullable<System.DateTime> FECULTIMAMODIFICACION { get; set; }
        public string DESCRIPCION { get; set; }
        public string DESCRIPCION_PT { get; set; }
        /// <summary>
        /// FECFECHA is a required decimal, not a DateTime, so like CODCUOTA below it reads 0 when
        /// unset and holds no date type.
        /// </summary>
        public decimal FECFECHA { get; set; }
        public decimal CODCUOTA { get; set; }
        public string NOMBRE { get; set; }
        public string APELLIDOS { get; set; }
        public string CODPOSTAL { get; set; }
    }
}
