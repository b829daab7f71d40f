/*
 * Repository for CONTADORDINERO over GenericRepository; hand in an Entities to share its context,
 * or use the parameterless constructor for a fresh Entities instance.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class CONTADORDINERORepository : GenericRepository<CONTADORDINERO>, ICONTADORDINERORepository
    {
        public CONTADORDINERORepository(Entities Context)
        {
            _Context = Context;
        }

        public CONTADORDINERORepository()
        {
            _Context = new Entities();
        }
    }
}
