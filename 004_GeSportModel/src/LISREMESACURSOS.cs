/*
 * Holds one row with a required FECHA_EMISION and three required decimal codes, while
 * CODIGO_TITULAR, CODSESION and IMPORTE may be null. There is no logic.
 */
namespace GeSportModel
{
    using System;
    
    public partial class LISREMESACURSOS
    {
        public System.DateTime FECHA_EMISION { get; set; }
        public decimal CODINSTALACION { get; set; }
        public decimal CODIGO { get; set; }
        public decimal CODDEVOLUCION { get; set; }
        public Nullable<decimal> CODIGO_TITULAR { get; set; }
        public Nullable<decimal> CODSESION { get; set; }
        public string NUMRECIBO { get; set; }
        public string DESCRIPCION { get; set; }
        public Nullable<decimal> IMPORTE { get; set; }
    }
}
