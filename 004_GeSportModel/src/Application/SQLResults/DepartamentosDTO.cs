/*
 * Holds non-nullable CODINSTALACION, CODDEPARTAMENTO and CODEMPRESA decimals. ORDEN is a nullable
 * Byte, so it can only hold 0 to 255, and VISIBLE is a nullable decimal.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class DepartamentosDTO
    {

        public decimal CODINSTALACION { get; set; }

        public decimal CODDEPARTAMENTO { get; set; }

        public decimal CODEMPRESA { get; set; }

        public string DESCRIPCION { get; set; }

        public decimal? VISIBLE { get; set; }

        public Byte? ORDEN { get; set; }

        public string DESCRIPCION2 { get; set; }


    }


}
