/*
 * Maps incident records to view DTOs and back. The LISTA_INCIDENCIAS overload copies only the
 * stored codes and dates. The Lista_IncidenciasDTO overloads also turn user, place, cause, injury
 * type and classification into display text, in Spanish or Portuguese as chosen by idioma. GetList
 * builds a smaller DTO that holds only those display texts, and Set writes the coded fields back
 * onto a database record.
 */
using GeSportModel.Application.ViewDTOs;
using System.Collections.Generic;

namespace GeSportModel.Application.Adapters
{
    public static class Lista_IncidenciasViewAdapter
    {
        /// <summary>
        /// Copies only the stored codes, dates and texts; the display-name fields of the view DTO
        /// are not set here.
        /// </summary>
        public static Lista_IncidenciasViewDTO Get(LISTA_INCIDENCIAS register)
        {
            if (register == null)
                return null;

            return new Lista_IncidenciasViewDTO()
            {
                CODINSTALACION = register.CODINSTALACION,
                FECHA_INCIDENCIA = register.FECHA_INCIDENCIA,
                FECHA_INSERSION = register.FECHA_INSERSION,
                USUARIO_CREADOR = register.USUARIO_CREADOR,
                CODTIPO = register.CODTIPO,
                CODCLASIFICACION = register.CODCLASIFICACION,
                CODCAUSA = register.CODCAUSA,
                CODLESION = register.CODLESION,
                CODLUGAR = register.CODLUGAR,
                DESCRIPCION = register.DESCRIPCION,
                OBSERVACIONES = register.OBSERVACIONES,
                USUARIO_ULTIMA_MODIFICACION = register.USUARIO_ULTIMA_MODIFICACION,
                FECHA_MODIFICACION = register.FECHA_MODIFICACION,
                URL = register.URL,
            };
        }

        /// <summary>
        /// Only the exact string "ES" selects the Spanish text; any other value, including "es" or
        /// null, selects the PT column. USUARIO, LUGAR, CAUSA, TIPOLESION and CLASIFICACION must
        /// all be non-null, or building the DTO throws NullReferenceException.
        /// </summary>
        public static Lista_IncidenciasViewDTO Get(Lista_IncidenciasDTO register, string idioma)
        {
            if (register == null)
                return null;

            return new Lista_IncidenciasViewDTO()
            {
                CODINSTALACION = register.CODINSTALACION,
                FECHA_INCIDENCIA = register.FECHA_INCIDENCIA,
                FECHA_INSERSION = register.FECHA_INSERSION,
                USUARIO_CREADOR = register.USUARIO_CREADOR,
                CODTIPO = register.CODTIPO,
                CODCLASIFICACION = register.CODCLASIFICACION,
                CODCAUSA = register.CODCAUSA,
                CODLESION = register.CODLESION,
                CODLUGAR = register.CODLUGAR,
                DESCRIPCION = register.DESCRIPCION,
                OBSERVACIONES = register.OBSERVACIONES,
                USUARIO_ULTIMA_MODIFICACION = register.USUARIO_ULTIMA_MODIFICACION,
                FECHA_MODIFICACION = register.FECHA_MODIFICACION,
                 URL = register.URL,
                USUARIO = register.USUARIO.NOMBRE,
                LUGAR = (idioma == "ES" ? register.LUGAR.ES : register.LUGAR.PT),
                CAUSA = (idioma == "ES" ? register.CAUSA.ES : register.CAUSA.PT),
                TIPOLESION = (idioma == "ES" ? register.TIPOLESION.ES : register.TIPOLESION.PT),
                CLASIFICACION = (idioma == "ES" ? register.CLASIFICACION.ES : register.CLASIFICACION.PT),
            };
        }

        /// <summary>
        /// A null sequence gives an empty list, and null elements become null entries.
        /// </summary>
        public static List<Lista_IncidenciasViewDTO> Get(IEnumerable<Lista_IncidenciasDTO> registerList, string idioma)
        {
            List<Lista_IncidenciasViewDTO> Lista_IncidenciasViewList = new List<Lista_IncidenciasViewDTO>();

            if (registerList == null)
                return Lista_IncidenciasViewList;

            foreach (Lista_IncidenciasDTO register in registerList)
                Lista_IncidenciasViewList.Add(Get(register, idioma));

            return Lista_IncidenciasViewList;
        }

        /// <summary>
        /// Carries only the five display texts, with no codes or dates. It follows the same idioma
        /// rule and null requirements as the two-argument Get.
        /// </summary>
        public static Lista_IncidenciasListViewDTO GetList(Lista_IncidenciasDTO register, string idioma)
        {
            if (register == null)
                return null;

            return new Lista_IncidenciasListViewDTO()
            {                
                USUARIO = register.USUARIO.NOMBRE,
                LUGAR = (idioma == "ES" ? register.LUGAR.ES : register.LUGAR.PT),
                CAUSA = (idioma == "ES" ? register.CAUSA.ES : register.CAUSA.PT),
                TIPOLESION = (idioma == "ES" ? register.TIPOLESION.ES : register.TIPOLESION.PT),
                CLASIFICACION = (idioma == "ES" ? register.CLASIFICACION.ES : register.CLASIFICACION.PT),
            };
        }

        /// <summary>
        /// List form of GetList, with the same null handling as the Get list overload.
        /// </summary>
        public static List<Lista_IncidenciasListViewDTO> GetList(IEnumerable<Lista_IncidenciasDTO> registerList, string idioma)
        {
            List<Lista_IncidenciasListViewDTO> Lista_IncidenciasViewList = new List<Lista_IncidenciasListViewDTO>();

            if (registerList == null)
                return Lista_IncidenciasViewList;

            foreach (Lista_IncidenciasDTO register in registerList)
                Lista_IncidenciasViewList.Add(GetList(register, idioma));

            return Lista_IncidenciasViewList;
        }

        /// <summary>
        /// Copies the fourteen stored fields onto rdb, key and codes included. The display texts
        /// are not written.
        /// </summary>
        public static void Set(Lista_IncidenciasViewDTO rdto, ref LISTA_INCIDENCIAS rdb)
        {
            rdb.CODINSTALACION = rdto.CODINSTALACION;
            rdb.FECHA_INCIDENCIA = rdto.FECHA_INCIDENCIA;
            rdb.FECHA_INSERSION = rdto.FECHA_INSERSION;
            rdb.USUARIO_CREADOR = rdto.USUARIO_CREADOR;
            rdb.CODTIPO = rdto.CODTIPO;
            rdb.CODCLASIFICACION = rdto.CODCLASIFICACION;
            rdb.CODCAUSA = rdto.CODCAUSA;
            rdb.CODLESION = rdto.CODLESION;
            rdb.CODLUGAR = rdto.CODLUGAR;
            rdb.DESCRIPCION = rdto.DESCRIPCION;
            rdb.OBSERVACIONES = rdto.OBSERVACIONES;
            rdb.USUARIO_ULTIMA_MODIFICACION = rdto.USUARIO_ULTIMA_MODIFICACION;
            rdb.FECHA_MODIFICACION = rdto.FECHA_MODIFICACION;
            rdb.URL = rdto.URL;
        }        
    }
}
