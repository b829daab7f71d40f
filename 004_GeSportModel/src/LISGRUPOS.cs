/*
 * Holds one flat row in which almost every property, CODINSTALACION included, is nullable, unlike
 * most classes here.
 */
namespace GeSportModel
{
    using System;
    
    public partial class LISGRUPOS
    {
        public Nullable<decimal> CODINSTALACION { get; set; }
        public string INSTALACION { get; set; }
        public Nullable<decimal> CODIGO { get; set; }
        public string NOMBRE { get; set; }
        public string APELLIDOS { get; set; }
        public Nullable<System.DateTime> FECNACIM { get; set; }
        /// <summary>
        /// EDAD is stored next to FECNACIM and is not computed from it.
        /// </summary>
        public Nullable<decimal> EDAD { get; set; }
        public Nullable<System.DateTime> FECALTA { get; set; }
        public Nullable<System.DateTime> FECBAJA { get; set; }
        /// <summary>
        /// CODCUOTA is the only non-nullable numeric field, so it reads 0 when unset.
        /// </summary>
        public decimal CODCUOTA { get; set; }
        public string DESCRIPCION { get; set; }
        public Nullable<decimal> CODIGORELACION { get; set; }
        public Nullable<decimal> RELACION { get; set; }
        public string TIPO { get; set; }
        public Nullable<decimal> CODSESION { get; set; }
    }
}
