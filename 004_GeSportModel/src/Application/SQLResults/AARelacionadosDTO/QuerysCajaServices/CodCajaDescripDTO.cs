/*
 * Pairs a required decimal CODCAJA with its DESCRIPCION text.
 */
namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysCajaServices
{
    public class CodCajaDescripDTO
    {
        public decimal CODCAJA { get; set; }
        public string DESCRIPCION { get; set; }
    }
}
