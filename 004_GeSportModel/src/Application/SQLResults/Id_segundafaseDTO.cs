
/*
 * Holds a single non-nullable decimal ID, which is 0 until set.
 */
namespace GeSportModel.Application.SQLResults
{
    public class Id_segundafaseDTO
    {
        public decimal ID { get; set; }
    }
}
