
/*
 * Holds one row: decimal ID and CODINSTALACION, with CODIGO and CODCUOTA carried as strings.
 */
namespace GeSportModel.Application.SQLResults
{
    public class Temp_actualizar2DTO
    {
        public decimal ID { get; set; }
        public string CODIGO { get; set; }
        public string CODCUOTA { get; set; }
        public decimal CODINSTALACION { get; set; }
    }
}
