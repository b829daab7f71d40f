
/*
 * Holds one row with int codes and double values for IMPORTE and COMISION, unlike the decimal
 * amounts used in most neighbouring classes.
 */
namespace GeSportModel.Application.SQLResults
{
    public class URLPagoRecibosDTO
    {
        public int CODINSTALACION { get; set; }
        public int CODEMPRESA { get; set; }
        public string NUMRECIBO { get; set; }
        public double IMPORTE { get; set; }
        public double COMISION { get; set; }
    }
}
