/*
 * A plain data holder with public get/set properties and no logic. Only CodEmpresa is
 * non-nullable, so it reads 0 when it is never set, while Importe and CODIGORELACION read null.
 */
namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.MovtosCursosServices
{
    public class MovtosCajasAbonados1DTO
    {
        public decimal CodEmpresa { get; set; }
        public decimal? Importe { get; set; }
        public string IDTransaccion { get; set; }
        public string CUENTAIBAN { get; set; }
        public decimal? CODIGORELACION { get; set; }
    }
}
