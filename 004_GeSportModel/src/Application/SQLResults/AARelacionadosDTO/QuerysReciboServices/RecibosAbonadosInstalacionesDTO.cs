/*
 * Row of NOMBRE, a decimal CODIGO and a decimal TOTAL, the last two defaulting to 0.
 */
namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysReciboServices
{
    public class RecibosAbonadosInstalacionesDTO
    {
        public string NOMBRE { get; set; }

        public decimal CODIGO { get; set; }

        public decimal TOTAL { get; set; }
    }
}
