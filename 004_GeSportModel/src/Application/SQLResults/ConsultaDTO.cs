/*
 * Holds a single SqlQuery string, null until assigned, and nothing else.
 */
namespace GeSportModel.Application.SQLResults
{
    public class ConsultaDTO
    {
        public string SqlQuery { get; set; }
    }
}
