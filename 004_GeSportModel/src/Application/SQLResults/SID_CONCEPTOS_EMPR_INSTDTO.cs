/*
 * Holds one row of query results as settable properties: installation, company and concept
 * identifiers, a name, an amount, a tax type and two cost-centre values. The nullable decimals let
 * those columns come back empty without failing the mapping.
 */
using System.Data.Entity;
using System.Data.Entity.Infrastructure;


namespace GeSportModel.Application.SQLResults
{
    public class SID_CONCEPTOS_EMPR_INSTDTO
    {
        public decimal INSTALACION_ID { get; set; }
        public short EMPRESA_ID { get; set; }
        public decimal? CONCEPTO_ID { get; set; }
        public int CONCEPTO_INST { get; set; }
        public string NOMBRE { get; set; }
        public decimal? IMPORTE { get; set; }
        public decimal? TIPOIVA { get; set; }
        public decimal? CENTROCOSTE_INST { get; set; }
        public string CENTROCOSTE_LIBRA { get; set; }
    }
}
