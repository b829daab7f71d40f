/*
 * Receives one result row; identifiers and phones are int?, the two IMPORTE values are decimal?,
 * and CODCURSO is text rather than a number.
 */
namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysAbonadosServices
{
    public class AbonadosLisErroresCursillistasDTO
    {
        public int? CODIGO { get; set; }
        public string NOMBRE { get; set; }
        public string APELLIDOS { get; set; }
        public int? TELEFONO1 { get; set; }
        public int? TELEFONO2 { get; set; }
        public string EMAIL { get; set; }
        public int? CODINSTALACION { get; set; }
        public string CODCURSO { get; set; }
        public string CURSO { get; set; }
        /// <summary>
        /// IMPORTE_REAL and IMPORTE_PAGADO are stored independently, so any difference between them
        /// is left to callers.
        /// </summary>
        public decimal? IMPORTE_REAL { get; set; }
        public decimal? IMPORTE_PAGADO { get; set; }
        public string MOTIVO { get; set; }
    }
}
