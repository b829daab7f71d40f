/*
 * A string CLAVEPAIS with a DESCRIPCION. PREINSCRIPCIONES_WEB holds a CLAVEPAIS string of the same
 * name.
 */
namespace GeSportModel
{
    public class PAISES
    {
        public string CLAVEPAIS { get; set; }
        public string DESCRIPCION { get; set; }
    }
}
