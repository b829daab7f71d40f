/*
 * Pairs CodCurso and Descripcion, both text, named in PascalCase rather than upper case.
 */
namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysCursosServices
{
    public class CursosDescripDTO
    {
        public string CodCurso { get; set; }
        public string Descripcion { get; set; }
    }
}
