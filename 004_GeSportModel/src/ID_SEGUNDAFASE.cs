/*
 * Wraps a single non-nullable decimal ID that reads zero until it is set.
 */
namespace GeSportModel
{
    public partial class ID_SEGUNDAFASE
    {
        public decimal ID { get; set; }
    }
}
