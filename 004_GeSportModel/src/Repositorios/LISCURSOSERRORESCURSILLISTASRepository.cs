/*
 * Binds GenericRepository to LISCURSOSERRORESCURSILLISTAS, on an Entities context passed in so
 * that changes share one unit of work, or on a new one.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class LISCURSOSERRORESCURSILLISTASRepository : GenericRepository<LISCURSOSERRORESCURSILLISTAS>, ILISCURSOSERRORESCURSILLISTASRepository
    {

        public LISCURSOSERRORESCURSILLISTASRepository(Entities Context)
        {
            this._Context = Context;
        }

        public LISCURSOSERRORESCURSILLISTASRepository()
        {
            this._Context = new Entities();
        }
    }
}
