/*
 * Wraps one required decimal, ENVIADO, which reads 0 until set.
 */
namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysCursosServices
{
    public class CursoPruebaDTO
    {
        public decimal ENVIADO { get; set; }
    }
}
