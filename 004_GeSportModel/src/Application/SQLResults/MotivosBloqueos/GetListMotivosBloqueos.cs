/*
 * Holds a decimal ID_BLOQUEO and its description, with VISIBLE stored as a decimal rather than a
 * bool.
 */
namespace GeSportModel.Application.SQLResults.MotivosBloqueos
{
    public  class GetListMotivosBloqueos {
        public  decimal ID_BLOQUEO { get; set; }
        public  string DESCRIPCION { get; set; }
        public  decimal VISIBLE { get; set; }
    }
}
