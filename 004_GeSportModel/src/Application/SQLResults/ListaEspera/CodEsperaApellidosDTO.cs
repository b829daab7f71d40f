/*
 * Carries only a decimal CodigoEspera and an Apellidos string.
 */
namespace GeSportModel.Application.SQLResults.ListaEspera
{
    public  class CodEsperaApellidosDTO {
        public  decimal CodigoEspera { get; set; }
        public  string Apellidos { get; set; }
    }
}
