/*
 * Row of CODINSTALACION, CODUSUARIO, DESCRIPCION, CANTIDAD and IMPORTE; its four numeric fields
 * are non-nullable decimals that default to 0.
 */
namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysMovtosDevoluciones
{
    public class MovtosDevolucionesDTO2
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODUSUARIO { get; set; }
        public string DESCRIPCION { get; set; }
        public decimal CANTIDAD { get; set; }
        public decimal IMPORTE { get; set; }
    }
}
