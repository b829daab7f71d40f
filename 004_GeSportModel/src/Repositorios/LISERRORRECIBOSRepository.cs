/*
 * Binds GenericRepository to LISERRORRECIBOS, on an Entities context passed in for sharing or on a
 * new one of its own.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class LISERRORRECIBOSRepository : GenericRepository<LISERRORRECIBOS>, ILISERRORRECIBOSRepository
    {

        public LISERRORRECIBOSRepository(Entities Context)
        {
            this._Context = Context;
        }

        public LISERRORRECIBOSRepository()
        {
            this._Context = new Entities();
        }
    }
}
