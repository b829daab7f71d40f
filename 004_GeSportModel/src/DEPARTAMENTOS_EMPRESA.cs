/*
 * Maps a required COD_DEPARTAMENTO to a DESCRIPCION and an EMAIL_AVISO string.
 */
namespace GeSportModel
{
    public partial class DEPARTAMENTOS_EMPRESA
    {
        public decimal COD_DEPARTAMENTO { get; set; }
        public string DESCRIPCION { get; set; }
        public string EMAIL_AVISO { get; set; }
    }
}
