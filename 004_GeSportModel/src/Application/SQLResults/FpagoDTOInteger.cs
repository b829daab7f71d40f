
/*
 * Same fields as FpagoDTO but with CODPAGO as an int, so values beyond the int range cannot be
 * held.
 */
namespace GeSportModel.Application.SQLResults
{
    public class FpagoDTOInteger 
    {

        public int CODPAGO { get; set; }

        public string NOMBRE { get; set; }
    }
}
