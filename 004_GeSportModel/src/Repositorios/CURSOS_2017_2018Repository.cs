/*
 * Binds CURSOS_2017_2018 to GenericRepository; passing an Entities shares that context, while the
 * parameterless constructor creates a separate new Entities for it.
 */
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class CURSOS_2017_2018Repository : GenericRepository<CURSOS_2017_2018>,ICURSOS_2017_2018Repository
    {
        public CURSOS_2017_2018Repository(Entities Context)
        {
            _Context = Context;
        }

        public CURSOS_2017_2018Repository()
        {
            _Context = new Entities();
        }
    }
}
