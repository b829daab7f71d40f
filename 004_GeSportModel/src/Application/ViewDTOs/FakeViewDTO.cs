/*
 * Declares no members; its empty constructor behaves exactly like the default one.
 */
namespace GeSportModel.Application.ViewDTOs
{
    public class FakeViewDTO
    {
        public FakeViewDTO()
        {
        
        }
    }
}
