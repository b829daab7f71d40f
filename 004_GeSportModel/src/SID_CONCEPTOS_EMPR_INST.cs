/*
 * Carries the CONCEPTOSLIBRA keys with narrower integer types plus NOMBRE, IMPORTE,
 * CENTROCOSTE_INST and CENTROCOSTE_LIBRA. TIPOIVA and CENTROCOSTE_INST are bytes, so values copied
 * from decimal columns must fit 0 to 255, and EMPRESA_ID must fit an Int16.
 */
namespace GeSportModel
{
    public  class SID_CONCEPTOS_EMPR_INST
    {
        public int INSTALACION_ID { get; set; }
        public System.Int16 EMPRESA_ID { get; set; }
        public int? CONCEPTO_ID { get; set; }
        public int CONCEPTO_INST { get; set; }
        public string NOMBRE { get; set; }
        public decimal? IMPORTE { get; set; }
        public byte? TIPOIVA { get; set; }
        public byte? CENTROCOSTE_INST { get; set; }
        public string CENTROCOSTE_LIBRA { get; set; }
    }
}
