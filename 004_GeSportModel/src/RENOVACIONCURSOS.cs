/*
 * Attribute-free data class that repeats many REMESACURSOS fields. It has CODCURSO_NUEVO in place
 * of CODCURSO and adds CODCURSO_ANTIGUO, contact fields and CUOTA fields. Only COBRADO is
 * non-nullable, so it reads 0 on a new instance while every other property starts null.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace GeSportModel
{
    public class RENOVACIONCURSOS
    {
        public decimal? CODINSTALACION { get; set; }

        public decimal? CODCURSO_NUEVO { get; set; }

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

        public decimal? CURSILLISTA { get; set; }

        public string DESCRIPCION { get; set; }

        public decimal? PLAZAS { get; set; }

        public decimal? CODCURSO_ANTIGUO { get; set; }

        public decimal? EDAD { get; set; }

        public DateTime? FECBAJA { get; set; }

        public string CUOTA { get; set; }

        public decimal? CODCUOTA { get; set; }

        public decimal? CARGADO { get; set; }

        /// <summary>
        /// RENOVACION_AUTOMATICA is nullable here but not in REMESACURSOS, so moving a value into
        /// that class needs a fallback for null.
        /// </summary>
        public decimal? RENOVACION_AUTOMATICA { get; set; }

        public decimal? CODIGORELACION { get; set; }

        public string EMAIL { get; set; }

        /// <summary>
        /// Phone numbers are stored as decimals, so leading zeros and separators are not kept.
        /// </summary>
        public decimal? TELEFONO1 { get; set; }

        public decimal? TELEFONO2 { get; set; }

        public string TIPO { get; set; }
    }
}
