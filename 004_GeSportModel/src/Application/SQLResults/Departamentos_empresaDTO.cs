
/*
 * Pairs a non-nullable COD_DEPARTAMENTO with the strings DESCRIPCION and EMAIL_AVISO, either of
 * which may be null.
 */
namespace GeSportModel.Application.SQLResults
{
    public class Departamentos_empresaDTO
    {
        public decimal COD_DEPARTAMENTO { get; set; }

        public string DESCRIPCION { get; set; }

        public string EMAIL_AVISO { get; set; }
    }
}
