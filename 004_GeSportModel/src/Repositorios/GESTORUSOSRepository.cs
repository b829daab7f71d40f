/*
 * Binds GenericRepository to GESTORUSOS, on an Entities context passed in for sharing or on a new
 * one of its own.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class GESTORUSOSRepository : GenericRepository<GESTORUSOS>, IGESTORUSOSRepository
    {

        public GESTORUSOSRepository(Entities Context)
        {
            this._Context = Context;
        }

        public GESTORUSOSRepository()
        {
            this._Context = new Entities();
        }
    }
}
