/*
 * Data holder with required decimal ID and CODINSTALACION values, which default to 0, and string
 * CODIGO and CODCUOTA values.
 */
namespace GeSportModel
{
    public partial class TEMP_ACTUALIZAR2
    {
        public decimal ID { get; set; }
        public string CODIGO { get; set; }
        public string CODCUOTA { get; set; }
        public decimal CODINSTALACION { get; set; }
    }
}
