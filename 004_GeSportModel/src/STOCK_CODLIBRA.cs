/*
 * Data holder for a stock row keyed by a string CODLIBRA, with a description, an optional purchase
 * price, a required VISIBLE decimal and an ALMACEN string.
 */
using System;

namespace GeSportModel
{
    public partial class STOCK_CODLIBRA
    {
        public string CODLIBRA { get; set; }
        public string DESCRIPCION { get; set; }
        public Nullable<decimal> PRECIOCOMPRA { get; set; }
        public decimal VISIBLE { get; set; }
        public string ALMACEN { get; set; }
    }
}
