/*
 * Get/set record of a decimal code and two description strings.
 */
namespace GeSportModel.Application.SQLResults {
    public class ProfesionesDTO
    {
        public decimal CODPROFESION { get; set; }
        public string DESCRIPCION { get; set; }
        public string DESCRIPCION_PT { get; set; }
    }
}
