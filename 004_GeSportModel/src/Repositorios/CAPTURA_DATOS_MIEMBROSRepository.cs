/*
 * Serves CAPTURA_DATOS_MIEMBROS via GenericRepository, taking _Context from the supplied Entities,
 * which other repositories may share, or from a newly created Entities instance.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class CAPTURA_DATOS_MIEMBROSRepository : GenericRepository<CAPTURA_DATOS_MIEMBROS>, ICAPTURA_DATOS_MIEMBROSRepository
    {
        public CAPTURA_DATOS_MIEMBROSRepository(Entities Context)
        {
            _Context = Context;
        }

        public CAPTURA_DATOS_MIEMBROSRepository()
        {
            _Context = new Entities();
        }
    }
}
