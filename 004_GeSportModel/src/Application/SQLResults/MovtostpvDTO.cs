/*
 * Get/set record whose two ticket members match the NUMTICKET types of MovtoscajaDTO and
 * MovtoscomprasDTO.
 */
namespace GeSportModel.Application.SQLResults {
    public class MovtostpvDTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODEMPRESA { get; set; }
        public string NTICKETMOVCAJA { get; set; }
        public decimal NTICKETMOVCOMPRA { get; set; }
    }
}
