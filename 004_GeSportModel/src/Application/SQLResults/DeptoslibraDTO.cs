
/*
 * Pairs a non-nullable decimal CONCEPTO_ID with a NOMBRE string.
 */
namespace GeSportModel.Application.SQLResults
{
    public class DeptoslibraDTO
    {
        public decimal CONCEPTO_ID { get; set; }

        public string NOMBRE { get; set; }
    }
}
