/*
 * Declares the same properties with the same types as Cursos3tDTO and Cursos_mayoDTO, so values
 * copy across member by member with no conversion. Among its decimals, only COBRADO,
 * CONTADORFALTAS and RENOVACION_AUTOMATICA are non-nullable. ENVIADO is a bool?.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class Cursos_abrilDTO 
    {

        public decimal? CODINSTALACION { get; set; }

        public decimal? CODCURSO { get; set; }

        public decimal? CODIGO { get; set; }

        public decimal? FORMAPAGO { get; set; }

        public decimal? CODUSUARIO { get; set; }

        public decimal COBRADO { get; set; }

        public DateTime? FECHACOBRO { get; set; }

        public decimal? IMPORTE { get; set; }

        public string RECIBO { get; set; }

        public string TICKET { get; set; }

        public bool? ENVIADO { get; set; }

        public DateTime? FECHAINSCRIP { get; set; }

        public decimal? CODINSTALACIONCURSILLISTA { get; set; }

        public DateTime? FECHAAVISOFALTA { get; set; }

        public decimal CONTADORFALTAS { get; set; }

        public string TIPO { get; set; }

        public decimal RENOVACION_AUTOMATICA { get; set; }
    }
}
