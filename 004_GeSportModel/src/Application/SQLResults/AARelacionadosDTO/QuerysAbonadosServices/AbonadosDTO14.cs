/*
 * Holds required decimal CODINSTALACION and CODIGO, name text, and three optional DateTime values;
 * HORAENTRADA and HORASALIDA are full DateTime values like FECHA, not text.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysAbonadosServices
{
    public class AbonadosDTO14
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODIGO { get; set; }
        public string NOMBRE { get; set; }
        public string APELLIDOS { get; set; }
        public Nullable<System.DateTime> FECHA { get; set; }
        public Nullable<System.DateTime> HORAENTRADA { get; set; }
        public Nullable<System.DateTime> HORASALIDA { get; set; }
    }
}
