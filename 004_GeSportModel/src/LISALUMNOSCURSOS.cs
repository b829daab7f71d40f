/*
 * Holds one flat row of name, contact fields and three day counters per CODCURSO, with no logic.
 */
namespace GeSportModel
{
    using System;
    
    public partial class LISALUMNOSCURSOS
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODSESION { get; set; }
        public decimal CODCURSO { get; set; }
        public string NOMBRE { get; set; }
        public string APELLIDOS { get; set; }
        public Nullable<System.DateTime> FECNACIM { get; set; }
        public decimal CODIGO { get; set; }
        public string DOMILICIO { get; set; }
        public string CODPOSTAL { get; set; }
        public string POBLACION { get; set; }
        /// <summary>
        /// TELEFONO is a decimal, so leading zeros are lost: 0034 stored here reads back as 34.
        /// </summary>
        public Nullable<decimal> TELEFONO { get; set; }
        public Nullable<decimal> IMPORTE { get; set; }
        /// <summary>
        /// The DIAS_ counters are non-nullable and start at 0, and nothing ties DIAS_FALTA plus
        /// DIAS_ASISTENCIA to DIAS_CURSO.
        /// </summary>
        public decimal DIAS_CURSO { get; set; }
        public decimal DIAS_FALTA { get; set; }
        public decimal DIAS_ASISTENCIA { get; set; }
    }
}
