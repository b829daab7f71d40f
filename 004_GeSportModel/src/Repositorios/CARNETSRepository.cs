/*
 * Gives GenericRepository access to CARNETS; _Context is the caller's Entities when supplied,
 * otherwise a fresh Entities instance.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class CARNETSRepository : GenericRepository<CARNETS>, ICARNETSRepository
    {
        public CARNETSRepository(Entities Context)
        {
            _Context = Context;
        }

        public CARNETSRepository()
        {
            _Context = new Entities();
        }
    }
}
