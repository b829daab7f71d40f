/*
 * Holds two decimal codes and two nullable dates, FECBAJA and NUEVA, matching Bajas_entradasDTO
 * member for member.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class Bajas_cursillistasDTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODIGO { get; set; }
        public Nullable<System.DateTime> FECBAJA { get; set; }
        public Nullable<System.DateTime> NUEVA { get; set; }
    }
}
