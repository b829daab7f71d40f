/*
 * Flat partial class holding CODCURSO, DESCRIPCION and an int LIBRES count, with no logic.
 */
namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysMovtosCursosServices
{
    public partial class MovtosCursos3DTO
    {
        public string CODCURSO { get; set; }
        public string DESCRIPCION { get; set; }
        public int LIBRES { get; set; }
    }
}
