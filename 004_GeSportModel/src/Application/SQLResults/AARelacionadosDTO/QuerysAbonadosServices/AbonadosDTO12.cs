/*
 * Carries a required decimal CODIGO, name, DNI and MANDATO text, and an optional FECMANDATO
 * DateTime that stays null when unset.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysAbonadosServices
{
    public class AbonadosDTO12
    {
        public decimal CODIGO { get; set; }
        public string NOMBRE { get; set; }
        public string APELLIDOS { get; set; }
        public string MANDATO { get; set; }
        public Nullable<System.DateTime> FECMANDATO { get; set; }
        public string DNI { get; set; }
    }
}
