/*
 * Holds one row of plain properties. COBRADO is the only non-nullable value type and reads 0 until
 * assigned. It shares many field names with RemesacursosDTO, but has CODCURSO_NUEVO and
 * CODCURSO_ANTIGUO where that class has CODCURSO, and it adds student, fee and contact fields.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class RenovacioncursosDTO
    {
        public Nullable<decimal> CODINSTALACION { get; set; }
        public Nullable<decimal> CODCURSO_NUEVO { get; set; }
        public Nullable<decimal> CODIGO { get; set; }
        public Nullable<decimal> FORMAPAGO { get; set; }
        public Nullable<decimal> CODUSUARIO { get; set; }
        public decimal COBRADO { get; set; }
        public Nullable<System.DateTime> FECHACOBRO { get; set; }
        public Nullable<decimal> IMPORTE { get; set; }
        public string RECIBO { get; set; }
        public string TICKET { get; set; }
        public Nullable<bool> ENVIADO { get; set; }
        public Nullable<System.DateTime> FECHAINSCRIP { get; set; }
        public Nullable<decimal> CODINSTALACIONCURSILLISTA { get; set; }
        public Nullable<decimal> CURSILLISTA { get; set; }
        public string DESCRIPCION { get; set; }
        public Nullable<decimal> PLAZAS { get; set; }
        public Nullable<decimal> CODCURSO_ANTIGUO { get; set; }
        public Nullable<decimal> EDAD { get; set; }
        public Nullable<System.DateTime> FECBAJA { get; set; }
        public string CUOTA { get; set; }
        public Nullable<decimal> CODCUOTA { get; set; }
        public Nullable<decimal> CARGADO { get; set; }
        /// <summary>
        /// This is a nullable decimal here, whereas RemesacursosDTO declares RENOVACION_AUTOMATICA
        /// as a non-nullable decimal. Copying a value from this class to that one therefore needs a
        /// default for null.
        /// </summary>
        public Nullable<decimal> RENOVACION_AUTOMATICA { get; set; }
        public Nullable<decimal> CODIGORELACION { get; set; }
        public string EMAIL { get; set; }
        /// <summary>
        /// TELEFONO1 and TELEFONO2 are nullable decimals, so they carry only numeric values, with
        /// no formatting.
        /// </summary>
        public Nullable<decimal> TELEFONO1 { get; set; }
        public Nullable<decimal> TELEFONO2 { get; set; }
        public string TIPO { get; set; }

    }
}
