/*
 * Copies incident place records, each a code with Spanish and Portuguese texts, into view DTOs and
 * back.
 */
using GeSportModel.Application.ViewDTOs;
using System.Collections.Generic;

namespace GeSportModel.Application.Adapters
{
    public static class Lugar_IncidenciaViewAdapter
    {
        /// <summary>
        /// A null record gives null.
        /// </summary>
        public static Lugar_IncidenciaViewDTO Get(LUGAR_INCIDENCIA register)
        {
            if (register == null)
                return null;

            return new Lugar_IncidenciaViewDTO
            {
                CODLUGAR = register.CODLUGAR,
                ES = register.ES,
                PT = register.PT,
            };
        }

        /// <summary>
        /// A null sequence gives an empty list, and null elements stay as null entries.
        /// </summary>
        public static List<Lugar_IncidenciaViewDTO> Get(IEnumerable<LUGAR_INCIDENCIA> registerList)
        {
            List<Lugar_IncidenciaViewDTO> Lugar_IncidenciaViewList = new List<Lugar_IncidenciaViewDTO>();

            if (registerList == null)
                return Lugar_IncidenciaViewList;

            foreach (LUGAR_INCIDENCIA register in registerList)
                Lugar_IncidenciaViewList.Add(Get(register));

            return Lugar_IncidenciaViewList;
        }

        /// <summary>
        /// Overwrites all three fields, CODLUGAR included, so the DTO can change the record's code.
        /// </summary>
        public static void Set(Lugar_IncidenciaViewDTO rdto, ref LUGAR_INCIDENCIA rdb)
        {
            rdb.CODLUGAR = rdto.CODLUGAR;
            rdb.ES = rdto.ES;
            rdb.PT = rdto.PT;
        }        
    }
}
