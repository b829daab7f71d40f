/*
 * Binds GenericRepository to LISUSUARIOSEDADSEXO, on an Entities context passed in so that changes
 * share one commit, or on a new one.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class LISUSUARIOSEDADSEXORepository : GenericRepository<LISUSUARIOSEDADSEXO>, ILISUSUARIOSEDADSEXORepository
    {

        public LISUSUARIOSEDADSEXORepository(Entities Context)
        {
            this._Context = Context;
        }

        public LISUSUARIOSEDADSEXORepository()
        {
            this._Context = new Entities();
        }
    }
}
