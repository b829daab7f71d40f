/*
 * All nine fields, IMPORTE and the codes included, are strings, so any arithmetic or numeric
 * sorting needs parsing first.
 */
namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysReciboServices
{
    public class RecibosDevueltosDTO
    {
        public string NREC { get; set; }
	    public string NABO { get; set; }
	    public string NOMBRE { get; set; }
	    public string COD { get; set; }
	    public string CODEQ { get; set; }
	    public string MOVTODEV { get; set; }
	    public string IMPORTE { get; set; }
	    public string INSTALACION { get; set; }
	    public string EMPRESA { get; set; }
    }
}
