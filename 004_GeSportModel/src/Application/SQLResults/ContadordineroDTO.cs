/*
 * Carries one row of counted money. CODINSTALACION, APUNTE, CODUSUARIO, FECHA and HORA are
 * non-nullable. Every EFECTIVO and ROLLITOS count, plus CODCAJA and RETIRADAS, is a nullable
 * decimal, so a missing count stays null instead of becoming zero. The class is a plain holder
 * with public get/set properties and no logic.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class ContadordineroDTO  
    {

        public decimal CODINSTALACION { get; set; }

        public decimal APUNTE { get; set; }

        public decimal CODUSUARIO { get; set; }

        public DateTime FECHA { get; set; }

        /// <summary>
        /// FECHA and HORA are separate DateTime values, and neither is nullable, so an unset one
        /// reads as DateTime.MinValue.
        /// </summary>
        public DateTime HORA { get; set; }

        public decimal? EFECTIVO001 { get; set; }

        public decimal? EFECTIVO002 { get; set; }

        public decimal? EFECTIVO005 { get; set; }

        public decimal? EFECTIVO010 { get; set; }

        public decimal? EFECTIVO020 { get; set; }

        public decimal? EFECTIVO050 { get; set; }

        public decimal? EFECTIVO1 { get; set; }

        public decimal? EFECTIVO2 { get; set; }

        public decimal? EFECTIVO5 { get; set; }

        public decimal? EFECTIVO10 { get; set; }

        public decimal? EFECTIVO20 { get; set; }

        public decimal? EFECTIVO50 { get; set; }

        public decimal? EFECTIVO100 { get; set; }

        public decimal? EFECTIVO200 { get; set; }

        public decimal? EFECTIVO500 { get; set; }

        /// <summary>
        /// The ROLLITOS properties cover fewer suffixes than EFECTIVO and stop at 2.
        /// </summary>
        public decimal? ROLLITOS001 { get; set; }

        public decimal? ROLLITOS002 { get; set; }

        public decimal? ROLLITOS005 { get; set; }

        public decimal? ROLLITOS010 { get; set; }

        public decimal? ROLLITOS020 { get; set; }

        public decimal? ROLLITOS050 { get; set; }

        public decimal? ROLLITOS1 { get; set; }

        public decimal? ROLLITOS2 { get; set; }

        public string TIPO { get; set; }

        public decimal? CODCAJA { get; set; }

        public decimal? RETIRADAS { get; set; }
    }
}
