/*
 * Declares one repository interface for each of three entity types of the second context, each
 * adding nothing to the generic repository contract.
 */
namespace GeSportModel.BBDD.LIBRA.Interfaces
{
    using GeSportModel.Interfaces;

    public interface ICLIENTESRepository : IGenericRepository<CLIENTES> { }
    public interface IRH_TRABAJADORESRepository : IGenericRepository<RH_TRABAJADORES> { }
    public interface ISID_CONCEPTOS_EMPR_INSTRepository : IGenericRepository<SID_CONCEPTOS_EMPR_INST> { }
}
