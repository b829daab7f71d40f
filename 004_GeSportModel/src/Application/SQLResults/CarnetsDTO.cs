/*
 * Holds two required decimal codes, nullable CODSESION and CODUSUARIO, and four strings; NOMBRE
 * and APELLIDOS share names with AbonadosDTO members but are independent values.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class CarnetsDTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODIGO { get; set; }
        public Nullable<decimal> CODSESION { get; set; }
        public Nullable<decimal> CODUSUARIO { get; set; }
        public string GRABACION { get; set; }
        public string TEXTO { get; set; }
        public string NOMBRE { get; set; }
        public string APELLIDOS { get; set; }
    }
}
