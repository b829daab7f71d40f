/*
 * Pairs DOCUMENTO_GESPORT with DOCUMENTO_PRIMAVERA and a TIPO. CREACION is non-nullable, so an
 * unset one reads as DateTime.MinValue.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class Documentos_portugalDTO 
    {
        public string DOCUMENTO_GESPORT { get; set; }

        public string DOCUMENTO_PRIMAVERA { get; set; }

        public string TIPO { get; set; }

        public DateTime CREACION { get; set; }
    }
}
