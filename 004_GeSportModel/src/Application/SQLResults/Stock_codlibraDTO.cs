/*
 * Holds one row. CODLIBRA is a string, VISIBLE is a non-nullable decimal that reads 0 until set,
 * and PRECIOCOMPRA may be null.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class Stock_codlibraDTO
    {
        public string CODLIBRA { get; set; }
        public string DESCRIPCION { get; set; }
        public Nullable<decimal> PRECIOCOMPRA { get; set; }
        public decimal VISIBLE { get; set; }
        public string ALMACEN { get; set; }
    }
}
