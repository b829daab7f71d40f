/*
 * Repository for DEPARTAMENTOS on GenericRepository; hand in an existing Entities to share its
 * context, or use the parameterless constructor to get a new one.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class DEPARTAMENTOSRepository: GenericRepository<DEPARTAMENTOS>, IDEPARTAMENTOSRepository
    {
        public DEPARTAMENTOSRepository(Entities Context)
        {
            _Context = Context;
        }

        public DEPARTAMENTOSRepository()
        {
            _Context = new Entities();
        }
    }
}
