/*
 * Binds CUENTASBANCARIAS to GenericRepository; _Context comes from an Entities passed by the
 * caller, or from a new Entities when no argument is provided.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class CUENTASBANCARIASRepository : GenericRepository<CUENTASBANCARIAS>, ICUENTASBANCARIASRepository
    {
        public CUENTASBANCARIASRepository(Entities Context)
        {
            _Context = Context;
        }

        public CUENTASBANCARIASRepository()
        {
            _Context = new Entities();
        }
    }
}
