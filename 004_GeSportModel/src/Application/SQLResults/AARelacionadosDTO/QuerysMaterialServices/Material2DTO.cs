/*
 * Holds two plain holders. Material2DTO pairs non-nullable CANTIDAD and PRECIOCOMPRA, which read 0
 * when unset, and MaterialLisStockDTO holds a nullable CODCONCEPTO with text fields and a nullable
 * count.
 */
namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysMaterialServices
{
    public partial class Material2DTO
    {
        public decimal CANTIDAD { get; set; }
        public decimal PRECIOCOMPRA { get; set; }
    }

    public partial class MaterialLisStockDTO
    {
        public decimal? CODCONCEPTO { get; set; }
        public string DESCRIPCION { get; set; }
        /// <summary>
        /// CANTIDAD is int? here but decimal in Material2DTO, so a fractional quantity does not fit
        /// when copying across.
        /// </summary>
        public int? CANTIDAD { get; set; }
        public string CODLIBRA { get; set; }
        public string NOMBRE { get; set; }
    }
}
