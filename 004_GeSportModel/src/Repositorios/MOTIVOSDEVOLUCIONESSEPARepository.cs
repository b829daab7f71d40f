/*
 * Binds GenericRepository to MOTIVOSDEVOLUCIONESSEPA, on an Entities context passed in so that
 * changes share one commit, or on a new one.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class MOTIVOSDEVOLUCIONESSEPARepository : GenericRepository<MOTIVOSDEVOLUCIONESSEPA>, IMOTIVOSDEVOLUCIONESSEPARepository
    {

        public MOTIVOSDEVOLUCIONESSEPARepository(Entities Context)
        {
            this._Context = Context;
        }

        public MOTIVOSDEVOLUCIONESSEPARepository()
        {
            this._Context = new Entities();
        }
    }
}
