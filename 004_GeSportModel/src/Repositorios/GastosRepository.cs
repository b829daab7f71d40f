/*
 * Binds GenericRepository to GASTOS, on an Entities context passed in for sharing or on a new one.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class GASTOSRepository : GenericRepository<GASTOS>, IGASTOSRepository
    {

        public GASTOSRepository(Entities Context)
        {
            this._Context = Context;
        }

        public GASTOSRepository()
        {
            this._Context = new Entities();
        }
    }
}
