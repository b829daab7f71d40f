/*
 * Repository over the SID_CONCEPTOS_EMPR_INST set, inheriting its data access from
 * GenericRepository, and built either on a shared LibraEntities context or on a new one.
 */
using GeSportModel.Repositorios;
using GeSportModel.BBDD.LIBRA.Interfaces;

namespace GeSportModel.BBDD.LIBRA.Repositorios
{
    public class SID_CONCEPTOS_EMPR_INSTRepository : GenericRepository<SID_CONCEPTOS_EMPR_INST>, ISID_CONCEPTOS_EMPR_INSTRepository
    {
        /// <summary>
        /// With a shared context, one commit or rollback on it covers this repository's changes
        /// together with those of the others using it.
        /// </summary>
        public SID_CONCEPTOS_EMPR_INSTRepository(LibraEntities Context)
            
        {
            _Context = Context;
        }

        public SID_CONCEPTOS_EMPR_INSTRepository() 
        {
            _Context = new LibraEntities();
        }
    }
}
