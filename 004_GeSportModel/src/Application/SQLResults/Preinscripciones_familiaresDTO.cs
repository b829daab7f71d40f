/*
 * Get/set record; only CODINSTALACION and ID are non-nullable.
 */
namespace GeSportModel.Application.SQLResults {
    using System;
    
    public class Preinscripciones_familiaresDTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal ID { get; set; }
        public string NOMBRE { get; set; }
        public string APELLIDOS { get; set; }
        public Nullable<System.DateTime> FECNACIM { get; set; }
        public string DNI { get; set; }
        /// <summary>
        /// ID_TITULAR is a nullable decimal of the same type as ID, and nothing here checks that it
        /// names an existing record.
        /// </summary>
        public Nullable<decimal> ID_TITULAR { get; set; }
        /// <summary>
        /// INSCRITO and FECHA_INSCRIPCION are set independently of each other.
        /// </summary>
        public Nullable<decimal> INSCRITO { get; set; }
        public Nullable<System.DateTime> FECHA_PREINSCRIPCION { get; set; }
        public Nullable<decimal> CODIGO { get; set; }
        public string SEXO { get; set; }
        public Nullable<decimal> CODCUOTA { get; set; }
        public Nullable<System.DateTime> FECHA_INSCRIPCION { get; set; }
    }
}
