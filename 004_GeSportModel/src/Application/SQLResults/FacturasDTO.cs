/*
 * Holds one row with a NUMFACTURA string and nullable BASE, IVA and PORCENTAJE decimals. IVA is
 * stored, not computed from BASE and PORCENTAJE, so nothing here keeps the three consistent.
 * NUMFACTURA_NAV and NUMABONO_NAV are separate strings.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class FacturasDTO 
    {


        public string NUMFACTURA { get; set; }

        public string TIPO { get; set; }

        public decimal? BASE { get; set; }

        public decimal? IVA { get; set; }

        public decimal? PORCENTAJE { get; set; }

        public DateTime? FECHA { get; set; }

        public string DOCUMENTO { get; set; }

        public decimal? ENVIADO { get; set; }

        public decimal? CODINSTALACION { get; set; }

        public decimal? CODEMPRESA { get; set; }

        public string OBSERVACIONES { get; set; }

        public decimal? CODIGO { get; set; }

        public string NUMFACTURA_NAV { get; set; }

        public string NUMABONO_NAV { get; set; }

    }
}
