/*
 * Holds Criterio, Condicion and Orden as strings, plus ASC and DESC as two independent bools.
 * Nothing here stops both bools being true, or both false.
 */
namespace GeSportModel.Application.ViewDTOs.Views
{
    public class CriteriosBusquedaDTO
    {
        public string Criterio { get; set; }
        public string Condicion { get; set; }
        public string Orden { get; set; }
        public bool ASC { get; set; }
        public bool DESC { get; set; }
    }
}
