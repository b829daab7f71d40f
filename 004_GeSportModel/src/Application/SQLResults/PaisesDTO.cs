/*
 * Get/set record of two strings, CLAVEPAIS and DESCRIPCION.
 */
namespace GeSportModel.Application.SQLResults {
    public class PaisesDTO
    {
        public string CLAVEPAIS { get; set; }
        public string DESCRIPCION { get; set; }
    }
}
