/*
 * Pairs a MovtoscargosDTO and a CargosDTO in one object through two settable properties, with no
 * logic of its own.
 */
namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysMovtosCargosServices
{
    public partial class MovtosCargosCargosDTO
    {
        public MovtoscargosDTO MovtosCargos { get; set; }
        
        public CargosDTO Cargos { get; set; }
    }

}
