/*
 * CODIGO is a bool here, so it can hold only two values.
 */
namespace GeSportModel
{
    public partial class LISTADOSMARKETING
    {
        public bool CODIGO { get; set; }
        public string DESCRIPCION { get; set; }
    }
}
