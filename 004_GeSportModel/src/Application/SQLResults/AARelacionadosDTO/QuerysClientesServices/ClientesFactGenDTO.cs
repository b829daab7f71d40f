/*
 * Wraps one text property, GENERICO_FACTURACION, null until set.
 */
namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysClientesServices
{
    public class ClientesFactGenDTO
    {
        public string GENERICO_FACTURACION { get; set; }
    }
}
