/*
 * Binds GenericRepository to IMPRESORA_FIRMAS, on an Entities context passed in for sharing or on
 * a new one of its own.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class IMPRESORA_FIRMASRepository : GenericRepository<IMPRESORA_FIRMAS>, IIMPRESORA_FIRMASRepository
    {

        public IMPRESORA_FIRMASRepository(Entities Context)
        {
            this._Context = Context;
        }

        public IMPRESORA_FIRMASRepository()
        {
            this._Context = new Entities();
        }
    }
}
