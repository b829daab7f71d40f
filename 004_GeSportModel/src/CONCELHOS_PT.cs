/*
 * Holds a COD_DISTRITO and COD_CONCELHO pair, both strings, with a NOMBRE_CONCELHO text.
 */
namespace GeSportModel
{
    public class CONCELHOS_PT
    {
        public string COD_DISTRITO { get; set; }
        public string COD_CONCELHO { get; set; }
        public string NOMBRE_CONCELHO { get; set; }
    }
}
