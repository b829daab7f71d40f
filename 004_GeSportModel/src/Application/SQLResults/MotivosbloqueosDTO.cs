/*
 * Get/set record whose three members are all non-nullable, VISIBLE included.
 */
namespace GeSportModel.Application.SQLResults {
    public class MotivosbloqueosDTO
    {
        public decimal ID_BLOQUEO { get; set; }
        public string DESCRIPCION { get; set; }
        public decimal VISIBLE { get; set; }
    }
}
