/*
 * Binds GenericRepository to ID_SEGUNDAFASE, on an Entities context passed in for sharing or on a
 * new one of its own.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class ID_SEGUNDAFASERepository : GenericRepository<ID_SEGUNDAFASE>, IID_SEGUNDAFASERepository
    {

        public ID_SEGUNDAFASERepository(Entities Context)
        {
            this._Context = Context;
        }

        public ID_SEGUNDAFASERepository()
        {
            this._Context = new Entities();
        }
    }
}
