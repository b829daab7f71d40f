/*
 * Holds one profile's access entry for a menu key.
 */
using System;
namespace GeSportModel.Application.ListViewDTOs
{
    public class PerfilesaccesosListViewDTO
    {
        public decimal PERFIL { get; set; }
        public string KEYMENU { get; set; }
        public string NOMBREMENU { get; set; }
        /// <summary>
        /// VISIBLE and ULTCONSULTA are nullable decimals, so null is a third state beside 0 and any
        /// other number, and code that reads them must handle it.
        /// </summary>
        public Nullable<decimal> VISIBLE { get; set; }
        public Nullable<decimal> ULTCONSULTA { get; set; }
        public string KEYMENU_POR { get; set; }
    }
}
