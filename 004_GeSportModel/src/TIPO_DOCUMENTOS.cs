/*
 * Lookup holder with a string TIPO_DOC key and two strings named ES and PT.
 */
namespace GeSportModel
{
    public partial class TIPO_DOCUMENTOS
    {
        public string TIPO_DOC { get; set; }
        public string ES { get; set; }
        public string PT { get; set; }
    }
}
