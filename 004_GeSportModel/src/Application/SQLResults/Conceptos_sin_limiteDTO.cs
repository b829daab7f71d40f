
/*
 * Holds three required decimal codes, CODINSTALACION, CODCONCEPTO and CODEMPRESA, with no nullable
 * members.
 */
namespace GeSportModel.Application.SQLResults
{
    public class Conceptos_sin_limiteDTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODCONCEPTO { get; set; }
        public decimal CODEMPRESA { get; set; }
    }
}
