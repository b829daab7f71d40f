/*
 * Holds a required POSICION decimal with CATEGORIA, DESCRIPCION and VALORES strings, stored as
 * given.
 */
namespace GeSportModel
{
    public partial class CURSOS_CIFRAS
    {
        public decimal POSICION { get; set; }
        public string CATEGORIA { get; set; }
        public string DESCRIPCION { get; set; }
        public string VALORES { get; set; }
    }
}
