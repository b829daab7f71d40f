/*
 * Holds one row of values plus a nested Idioma_MenusViewDTO. That object starts as null, and no
 * code here ties it to this class's KEYMENU.
 */
using System;

namespace GeSportModel.Application.ViewDTOs
{
    public class PerfilesaccesosViewDTO
    {
        public decimal PERFIL { get; set; }
        public string KEYMENU { get; set; }
        public string NOMBREMENU { get; set; }
        public Nullable<decimal> VISIBLE { get; set; }
        public Nullable<decimal> ULTCONSULTA { get; set; }
        public string KEYMENU_POR { get; set; }
        public Idioma_MenusViewDTO Idioma_Menus {get;set;}
    }

   
}
