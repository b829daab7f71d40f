/*
 * A plain record of two required decimal codes and a DESCRIPCION string, with no behaviour.
 */
namespace GeSportModel
{
    public class NIVELES
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODNIVEL { get; set; }
        public string DESCRIPCION { get; set; }
    }
}
