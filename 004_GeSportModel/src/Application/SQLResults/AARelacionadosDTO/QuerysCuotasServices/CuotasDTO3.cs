/*
 * Holds a decimal fee code and its text description as plain settable properties.
 */
namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysCuotasServices
{
    public class CuotasDTO3
    {
        public decimal CODCUOTA { get; set; }
        public string DESCRIPCION { get; set; }
    }
}
