/*
 * Pairs a required decimal CODPROFESION with a DESCRIPCION. PREINSCRIPCIONES_WEB holds a nullable
 * field of the same name.
 */
namespace GeSportModel
{
    public class PROFESIONES
    {
        public decimal CODPROFESION { get; set; }
        public string DESCRIPCION { get; set; }
    }
}
