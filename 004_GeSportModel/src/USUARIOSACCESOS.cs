/*
 * Data holder for a per-user menu entry with installation and user codes, KEYMENU and NOMBREMENU
 * strings, optional VISIBLE and ULTCONSULTA decimals, and a PADRE string.
 */
using System;

namespace GeSportModel
{
    public partial class USUARIOSACCESOS
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODUSUARIO { get; set; }
        public string KEYMENU { get; set; }
        public string NOMBREMENU { get; set; }
        public Nullable<decimal> VISIBLE { get; set; }
        public Nullable<decimal> ULTCONSULTA { get; set; }
        public string PADRE { get; set; }
    }
}
