
/*
 * Holds a string CODPOSTAL, which keeps leading zeros that a number would drop, and a DESCRIPCION.
 */
namespace GeSportModel.Application.SQLResults
{
    public class Codigos_postalesDTO
    {
        public string CODPOSTAL { get; set; }
        public string DESCRIPCION { get; set; }
    }
}
