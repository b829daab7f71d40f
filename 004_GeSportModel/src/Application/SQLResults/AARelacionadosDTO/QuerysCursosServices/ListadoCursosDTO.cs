/*
 * Holds one record with CODCURSO, DESCRIPCION and NIVEL text, optional FECINICIO and FECFIN dates,
 * start and end times as text, seven one-letter string properties and four optional decimals.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysCursosServices
{
    public class ListadoCursosDTO
    {
        public string CODCURSO { get; set; }
        public string DESCRIPCION { get; set; }
        public string NIVEL { get; set; }
        public Nullable<System.DateTime> FECINICIO { get; set; }
        public Nullable<System.DateTime> FECFIN { get; set; }
        /// <summary>
        /// HINICIO and HFIN are text while FECINICIO and FECFIN are DateTime, so start and end
        /// times are not parsed or checked here.
        /// </summary>
        public string HINICIO { get; set; }
        public string HFIN { get; set; }
        /// <summary>
        /// L, M, X, J, V, S and D are seven independent string properties, each null until set.
        /// </summary>
        public string L { get; set; }
        public string M { get; set; }
        public string X { get; set; }
        public string J { get; set; }
        public string V { get; set; }
        public string S { get; set; }
        public string D { get; set; }
        /// <summary>
        /// PLAZAS, POCUPADAS, ABONADOS and NOABONADOS are nullable and set independently; nothing
        /// here ties one figure to another.
        /// </summary>
        public Nullable<decimal> PLAZAS { get; set; }
        public Nullable<decimal> POCUPADAS { get; set; }
        public Nullable<decimal> ABONADOS { get; set; }
        public Nullable<decimal> NOABONADOS { get; set; }
    }
}
