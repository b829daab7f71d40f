/*
 * Binds GenericRepository to MOTIVOS_BAJAS_ABONADOS, on an Entities context passed in so that
 * changes share one commit, or on a new one.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class MOTIVOS_BAJAS_ABONADOSRepository : GenericRepository<MOTIVOS_BAJAS_ABONADOS>, IMOTIVOS_BAJAS_ABONADOSRepository
    {

        public MOTIVOS_BAJAS_ABONADOSRepository(Entities Context)
        {
            this._Context = Context;
        }

        public MOTIVOS_BAJAS_ABONADOSRepository()
        {
            this._Context = new Entities();
        }
    }
}
