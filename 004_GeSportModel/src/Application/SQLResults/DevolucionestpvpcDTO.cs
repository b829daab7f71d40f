/*
 * Holds one row with CODABONADO as a long and CODINSTALACION, CODEMPRESA and CODUSUARIO as ints,
 * unlike the decimal codes elsewhere, so copying into decimal-typed classes needs conversion.
 * IMPORTE and IMPORTE_DEVOLUCION are separate nullable amounts. ANULADO, APROBADO and
 * FECHACADUCIDAD are strings, and ENVIADO is a non-nullable decimal.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class DevolucionestpvpcDTO 
    {
        public long CODABONADO { get; set; }

        public int CODINSTALACION { get; set; }

        public string NUMTICKET { get; set; }

        public int? CODEMPRESA { get; set; }

        public DateTime? FECHASOLICITUD { get; set; }

        public decimal? IMPORTE { get; set; }

        public decimal? IMPORTE_DEVOLUCION { get; set; }

        public string IDTRANSACCION { get; set; }

        public string NUMTARJETA { get; set; }

        public string FECHACADUCIDAD { get; set; }

        public string OBSERVACIONES { get; set; }

        public string MOTIVO { get; set; }

        public int? CODUSUARIO { get; set; }

        public string ANULADO { get; set; }

        public DateTime? FECHADEVOLUCION { get; set; }

        public string APROBADO { get; set; }

        public string TIPO { get; set; }

        public decimal ENVIADO { get; set; }

        public string INFO { get; set; }
    }

}
