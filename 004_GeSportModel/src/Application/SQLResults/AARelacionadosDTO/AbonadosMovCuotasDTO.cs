/*
 * Pairs an AbonadosDTO with a Movtoscuotas1DTO in one joined result.
 */
namespace GeSportModel.Application.SQLResults.AARelacionadosDTO
{
    public class AbonadosMovCuotasDTO
    {
        public AbonadosDTO Abonados { get; set; }
        public Movtoscuotas1DTO MovCuotas { get; set; }

    }
}
