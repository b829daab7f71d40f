/*
 * Holds one record's values with no logic. CODINSTALACION, CODEMPRESA, NUMTICKET, APUNTE and FECHA
 * are non-nullable, so an unset instance reads 0 and DateTime.MinValue for them, while the
 * remaining scalars start as null.
 */
using System;

namespace GeSportModel.Application.ViewDTOs
{
    public class AbonadosFilter
    {   
        public decimal CODINSTALACION {get;set;}

        public decimal CODEMPRESA {get;set;}
        
        public decimal NUMTICKET {get;set;}

        public DateTime FECHA {get;set;}

        public decimal APUNTE {get;set;}

        public decimal? CODCONCEPTO {get;set;}

        public string DESCRIPCION {get;set;}

        public decimal? IMPORTE {get;set;}

        public decimal? CODUSUARIO {get;set;}

        public DateTime? HORA {get;set;}

        public string CODPROVEEDOR {get;set;}

        public decimal? TICKETDEVOL {get;set;}

        public decimal? CODCAJA {get;set;}

        public decimal? CODBANCO {get;set;}

        public string ACCION {get;set;}

        public decimal? ENVIADO {get;set;}

        /// <summary>
        /// A virtual reference that starts as null; nothing here keeps it in step with CODCONCEPTO.
        /// </summary>
        public virtual CONCEPTOSCOMPRAS CONCEPTOSCOMPRAS { get; set; }

    }
}
