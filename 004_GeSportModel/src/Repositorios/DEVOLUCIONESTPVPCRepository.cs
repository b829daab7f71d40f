/*
 * Gives GenericRepository access to DEVOLUCIONESTPVPC, with _Context set from a supplied Entities
 * that other repositories may share, or from a newly created Entities.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class DEVOLUCIONESTPVPCRepository : GenericRepository<DEVOLUCIONESTPVPC>, IDEVOLUCIONESTPVPCRepository
    {
        public DEVOLUCIONESTPVPCRepository(Entities Context)
        {
            _Context = Context;
        }

        public DEVOLUCIONESTPVPCRepository()
        {
            _Context = new Entities();
        }
    }
}
