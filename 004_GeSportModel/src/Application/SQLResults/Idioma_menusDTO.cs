
/*
 * Pairs a KEYMENU with ES and PT text and a TIPO; all are strings that may be null.
 */
namespace GeSportModel.Application.SQLResults
{

    public class Idioma_menusDTO 
    {
        public string KEYMENU { get; set; }

        public string ES { get; set; }

        public string PT { get; set; }

        public string TIPO { get; set; }
    }
}
