using GeSportModel.Application.ViewDTOs.Instalaciones;
using System.Collections.Generic;

namespace GeSportModel.Application.Adapters
{
    public static class InstalacionesViewAdapter
    {
        public static InstalacionesViewDTO Get(INSTALACIONES register)
        {
            if (register == null)
                return null;

            return new InstalacionesViewDTO();
        }

        public static List<InstalacionesViewDTO> Get(IEnumerable<INSTALACIONES> registerList)
        {
            List<InstalacionesViewDTO> InstalacionesViewList = new List<InstalacionesViewDTO>();

            if (registerList == null)
                return InstalacionesViewList;

            foreach (INSTALACIONES register in registerList)
                InstalacionesViewList.Add(Get(register));

            return InstalacionesViewList;
        }

        public static void Set(InstalacionesViewDTO registerDTO, ref INSTALACIONES registerDB)
        {
        }


        public static List<InstalacionesViewDTO> Get(List<INSTALACIONES> List)
        {
            List<InstalacionesViewDTO> DTOs = new List<InstalacionesViewDTO>();
            foreach (var item in List)
                DTOs.Add(Get(item));
            return DTOs;
        }
    }
}
