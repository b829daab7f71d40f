/*
 * Pairs a required decimal BANCOID with NUMEROCUENTA held as one text value.
 */
namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysCuentasBancariasServices
{
    public class CuentasBancariasDTO3
    {
        public decimal BANCOID { get; set; }
        public string NUMEROCUENTA { get; set; }
    }
}
