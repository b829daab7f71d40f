
/*
 * Holds a CODINSTALACION and a CODIGO with three string properties, PLANTILLA1 to PLANTILLA3, each
 * independent and possibly null.
 */
namespace GeSportModel.Application.SQLResults
{
    public class HuellasDTO 
    {

        public decimal CODINSTALACION { get; set; }

        public decimal CODIGO { get; set; }

        public string PLANTILLA1 { get; set; }

        public string PLANTILLA2 { get; set; }

        public string PLANTILLA3 { get; set; }
    }


}
