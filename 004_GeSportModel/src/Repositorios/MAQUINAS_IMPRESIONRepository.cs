/*
 * Binds GenericRepository to MAQUINAS_IMPRESION, on an Entities context passed in so that changes
 * share one commit, or on a new one.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class MAQUINAS_IMPRESIONRepository : GenericRepository<MAQUINAS_IMPRESION>, IMAQUINAS_IMPRESIONRepository
    {

        public MAQUINAS_IMPRESIONRepository(Entities Context)
        {
            this._Context = Context;
        }

        public MAQUINAS_IMPRESIONRepository()
        {
            this._Context = new Entities();
        }
    }
}
