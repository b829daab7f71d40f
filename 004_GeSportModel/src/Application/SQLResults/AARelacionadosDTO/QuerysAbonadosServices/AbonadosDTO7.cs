/*
 * Holds a required decimal CODIGO, name and EMAIL text, and an optional FECNACIM DateTime that is
 * null when unset.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysAbonadosServices
{
    public class AbonadosDTO7
    {
        public decimal CODIGO { get; set; }
        public string NOMBRE { get; set; }
        public string APELLIDOS { get; set; }
        public string EMAIL { get; set; }
        public Nullable<System.DateTime> FECNACIM { get; set; }
    }
}
