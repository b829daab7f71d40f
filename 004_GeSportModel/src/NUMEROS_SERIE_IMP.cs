/*
 * Two string properties, NUMERO_SERIE and NOMBRE. Both default to null and are not validated.
 */
namespace GeSportModel
{
    public class NUMEROS_SERIE_IMP
    {
        public string NUMERO_SERIE { get; set; }
        public string NOMBRE { get; set; }
    }
}
