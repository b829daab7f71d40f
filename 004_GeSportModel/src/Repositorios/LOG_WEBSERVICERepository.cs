/*
 * Binds GenericRepository to LOG_WEBSERVICE, on an Entities context passed in for sharing or on a
 * new one of its own.
 */
using System.Data.Entity;
using GeSportModel.Interfaces;

namespace GeSportModel.Repositorios
{
    public class LOG_WEBSERVICERepository : GenericRepository<LOG_WEBSERVICE>, ILOG_WEBSERVICERepository
    {

        public LOG_WEBSERVICERepository(Entities Context)
        {
            this._Context = Context;
        }

        public LOG_WEBSERVICERepository()
        {
            this._Context = new Entities();
        }
    }
}
