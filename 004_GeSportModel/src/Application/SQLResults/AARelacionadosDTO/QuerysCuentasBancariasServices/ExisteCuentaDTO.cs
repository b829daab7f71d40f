/*
 * Wraps one required decimal, ExisteCuenta, which reads 0 until set.
 */
namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysCuentasBancariasServices
{
    public class ExisteCuentaDTO
    {
        public decimal ExisteCuenta { get; set; }
    }
}
