/*
 * Unlike MOTIVOSDEVOLUCIONESSEPA, CODDEVOLUCION and MOSTRAR here are non-nullable decimals and
 * read 0 until they are set.
 */
namespace GeSportModel
{
    public class MOTIVOSDEVOLUCIONES
    {
        public decimal CODDEVOLUCION { get; set; }
        public string MOTIVODEVOLUCION { get; set; }
        public decimal MOSTRAR { get; set; }
        public string CODDEVOLUCIONSEPA { get; set; }
    }
}
