/*
 * Data holder for a single required decimal CODIGO, which defaults to 0.
 */
namespace GeSportModel
{
    public partial class TEMP_CODIGOS
    {
        public decimal CODIGO { get; set; }
    }
}
