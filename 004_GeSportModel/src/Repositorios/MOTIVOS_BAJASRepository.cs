/*
 * Binds GenericRepository to MOTIVOS_BAJAS, on an Entities context passed in for sharing or on a
 * new one of its own.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class MOTIVOS_BAJASRepository : GenericRepository<MOTIVOS_BAJAS>, IMOTIVOS_BAJASRepository
    {

        public MOTIVOS_BAJASRepository(Entities Context)
        {
            this._Context = Context;
        }

        public MOTIVOS_BAJASRepository()
        {
            this._Context = new Entities();
        }
    }
}
