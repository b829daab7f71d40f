/*
 * Receives one result row whose FECALTA and FECBAJA arrive as strings rather than DateTime, so
 * their format and any parsing are left to callers.
 */
namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysAbonadosServices
{
    public class AbonadosLisErroresDTO
    {
        public decimal? CODIGO { get; set; }
        public string NOMBRE { get; set; }
        public string APELLIDOS { get; set; }
        public string MOTIVO { get; set; }
        public decimal? TELEFONO1 { get; set; }
        public decimal? TELEFONO2 { get; set; }
        public string FECALTA { get; set; }
        public string FECBAJA { get; set; }
        public string EMAIL { get; set; }
        /// <summary>
        /// ClavePais, CodControlIBAN and cuentaIBAN use casing that differs from the other
        /// properties, so any code that matches by exact name must follow it.
        /// </summary>
        public string ClavePais { get; set; }
        public string CodControlIBAN { get; set; }
        public string cuentaIBAN { get; set; }
        public string NUMTARJETA { get; set; }
    }
}
