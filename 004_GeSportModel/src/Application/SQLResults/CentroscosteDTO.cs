
/*
 * Holds a decimal CENTROCOSTE and a NOMBRE string; ConceptosDTO carries a member of the same name
 * as a nullable decimal.
 */
namespace GeSportModel.Application.SQLResults
{
    public class CentroscosteDTO
    {
        public decimal CENTROCOSTE { get; set; }
        public string NOMBRE { get; set; }
    }
}
