
/*
 * Wraps a single non-nullable decimal CODIGO, which reads 0 until set.
 */
namespace GeSportModel.Application.SQLResults
{
    public class Temp_codigosDTO
    {
        public decimal CODIGO { get; set; }
    }
}
