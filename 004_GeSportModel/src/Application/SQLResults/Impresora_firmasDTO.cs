
/*
 * Pairs a non-nullable decimal CODINSTALACION with an IMPRESORA string.
 */
namespace GeSportModel.Application.SQLResults
{
    public class Impresora_firmasDTO 
    {
        public decimal CODINSTALACION { get; set; }

        public string IMPRESORA { get; set; }
    }
}
