/*
 * Summary row whose twelve fields, CodInstalacion included, are nullable doubles covering the
 * RECUPERADOS, Devoluciones and Dev_Rec importe and recibo pairs, the remesa totals and three
 * Porcentaje values.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysReciboServices
{
    public class LisResumenDeDevolucionesDTO
    {
        public Nullable<double> CodInstalacion { get; set; }
        public Nullable<double> RECUPERADOSIMPORTE { get; set; }
        public Nullable<double> RecuperadosRecibos { get; set; }
        public Nullable<double> ImporteRemesa { get; set; }
        public Nullable<double> TotalRecibos { get; set; }
        public Nullable<double> DevolucionesImporte { get; set; }
        public Nullable<double> DevolucionesRecibos { get; set; }
        public Nullable<double> Dev_Rec_Importe { get; set; }
        public Nullable<double> Dev_Rec_Recibos { get; set; }
        /// <summary>
        /// The percentages arrive as stored values; this class does not compute them from the
        /// counts.
        /// </summary>
        public Nullable<double> Porcentaje_devoluciones { get; set; }
        public Nullable<double> Porcentaje_Recuperados { get; set; }
        public Nullable<double> Porcentaje_Dev_Rec { get; set; }
    }
}
