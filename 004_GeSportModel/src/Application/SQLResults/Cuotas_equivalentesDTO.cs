
/*
 * Pairs a non-nullable decimal CUOTA_EQUIV with its DESCRIPCION string.
 */
namespace GeSportModel.Application.SQLResults
{
    public class Cuotas_equivalentesDTO 
    {
        public decimal CUOTA_EQUIV { get; set; }

        public string DESCRIPCION { get; set; }
    }
}
