/*
 * Repository for COD_MOTIVOS_BAJAS over GenericRepository; _Context holds either the Entities
 * passed in by the caller or a new Entities created when none is given.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class COD_MOTIVOS_BAJASRepository : GenericRepository<COD_MOTIVOS_BAJAS>, ICOD_MOTIVOS_BAJASRepository
    {
        public COD_MOTIVOS_BAJASRepository(Entities Context)
        {
            _Context = Context;
        }

        public COD_MOTIVOS_BAJASRepository()
        {
            _Context = new Entities();
        }
    }
}
