/*
 * Uses int keys and a bool VISIBLE where sibling classes use decimals. Casting a decimal to int
 * truncates and throws OverflowException outside the int range.
 */
namespace GeSportModel.Application.ViewDTOs
{
    public class MonitoresViewDTO
    {
        public bool VISIBLE {get;set;}

         public int CODINSTALACION {get;set;}

         public int CODMONITOR {get;set;}

         public string NOMBRE {get;set;}

         public decimal? ENVIADO {get;set;}
    }
}
