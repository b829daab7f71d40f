
/*
 * Holds a non-nullable POSICION with the strings CATEGORIA, DESCRIPCION and VALORES; VALORES is
 * text, not a number.
 */
namespace GeSportModel.Application.SQLResults
{

    public class Cursos_cifrasDTO 
    {


        public decimal POSICION { get; set; }

        public string CATEGORIA { get; set; }

        public string DESCRIPCION { get; set; }

        public string VALORES { get; set; }
    }
}
