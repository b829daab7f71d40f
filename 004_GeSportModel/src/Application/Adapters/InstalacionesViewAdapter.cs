/*
 * Converts INSTALACIONES records to InstalacionesViewDTO objects and copies edited DTO values back
 * onto an existing record. Almost every field is copied under the same name. The one conversion is
 * TIPO, which is a bool? on the record and a decimal? on the DTO. Get builds new DTOs, singly or
 * as lists, while Set writes into a record the caller already holds, so Get followed by Set
 * returns every listed field unchanged.
 */
using GeSportModel.Application.ViewDTOs.Instalaciones;
using System.Collections.Generic;

namespace GeSportModel.Application.Adapters
{
    public static class InstalacionesViewAdapter
    {
        /// <summary>
        /// A null record gives null instead of an exception.
        /// </summary>
        public static InstalacionesViewDTO Get(INSTALACIONES register)
        {
            if (register == null)
                return null;

            // TIPO maps true to 1, false to 0 and null to null; for example, a record with TIPO =
            // true gives a DTO TIPO of 1.
            return new InstalacionesViewDTO
            {
                CODINSTALACION = register.CODINSTALACION,
                NOMBRE = register.NOMBRE,
                DIRECCION = register.DIRECCION,
                POBLACION = register.POBLACION,
                CPOSTAL = register.CPOSTAL,
                CONTROLSALIDA = register.CONTROLSALIDA,
                DIACONTROLRECIBOS = register.DIACONTROLRECIBOS,
                FECULTTRASPASO = register.FECULTTRASPASO,
                DESDETAQUILLA1 = register.DESDETAQUILLA1,
                HASTATAQUILLA1 = register.HASTATAQUILLA1,
                DESDETAQUILLA2 = register.DESDETAQUILLA2,
                HASTATAQUILLA2 = register.HASTATAQUILLA2,
                DESDETAQUILLA3 = register.DESDETAQUILLA3,
                HASTATAQUILLA3 = register.HASTATAQUILLA3,
                ULTABONADO = register.ULTABONADO,
                EMPRESA1 = register.EMPRESA1,
                EMPRESA2 = register.EMPRESA2,
                EMPRESA3 = register.EMPRESA3,
                TIPO = register.TIPO == null ? (decimal?)null : register.TIPO.Value ? 1 : 0,
                ALIAS = register.ALIAS,
                VISIBLE = register.VISIBLE,
                PLAZAS_PARKING = register.PLAZAS_PARKING,
                PLAZAS_LIBRES = register.PLAZAS_LIBRES,
                IDIOMA = register.IDIOMA,
                BLOQUEADO = register.BLOQUEADO,
                RED = register.RED,
                EMAIL = register.EMAIL,
                NUMERO_LISTA_ESPERA = register.NUMERO_LISTA_ESPERA,
                URL_WEB = register.URL_WEB,
                ID_BLOG = register.ID_BLOG,
                TIPO_INSCRIPCION = register.TIPO_INSCRIPCION,
                PUBLIC_ID = register.PUBLIC_ID,
                SECRET_ID = register.SECRET_ID,
                DIAFINREMESAS = register.DIAFINREMESAS,
                ORDEN = register.ORDEN,
                REGIONAL = register.REGIONAL,
                FECHA_BLOQUEO_REMESA = register.FECHA_BLOQUEO_REMESA,
                EMAIL_BAJAS = register.EMAIL_BAJAS,
                ULT_ENVIO = register.ULT_ENVIO,
                ULT_ENVIO_MODIFICACIONES = register.ULT_ENVIO_MODIFICACIONES,
                ULT_ENVIO_ALTAS = register.ULT_ENVIO_ALTAS,
                ULT_ENVIO_BAJAS = register.ULT_ENVIO_BAJAS,
            };
        }

        /// <summary>
        /// A null sequence gives an empty list. Any null element becomes a null entry, so the
        /// result has exactly one entry per input item.
        /// </summary>
        public static List<InstalacionesViewDTO> Get(IEnumerable<INSTALACIONES> registerList)
        {
            List<InstalacionesViewDTO> InstalacionesViewList = new List<InstalacionesViewDTO>();

            if (registerList == null)
                return InstalacionesViewList;

            foreach (INSTALACIONES register in registerList)
                InstalacionesViewList.Add(Get(register));

            return InstalacionesViewList;
        }

        /// <summary>
        /// Overwrites every mapped field of registerDB with the DTO's value, including the key
        /// CODINSTALACION, so a null in the DTO clears that field. Neither argument is checked for
        /// null, and the ref parameter is never reassigned.
        /// </summary>
        public static void Set(InstalacionesViewDTO registerDTO, ref INSTALACIONES registerDB)
        {
            registerDB.CODINSTALACION = registerDTO.CODINSTALACION;
            registerDB.NOMBRE = registerDTO.NOMBRE;
            registerDB.DIRECCION = registerDTO.DIRECCION;
            registerDB.POBLACION = registerDTO.POBLACION;
            registerDB.CPOSTAL = registerDTO.CPOSTAL;
            registerDB.CONTROLSALIDA = registerDTO.CONTROLSALIDA;
            registerDB.DIACONTROLRECIBOS = registerDTO.DIACONTROLRECIBOS;
            registerDB.FECULTTRASPASO = registerDTO.FECULTTRASPASO;
            registerDB.DESDETAQUILLA1 = registerDTO.DESDETAQUILLA1;
            registerDB.HASTATAQUILLA1 = registerDTO.HASTATAQUILLA1;
            registerDB.DESDETAQUILLA2 = registerDTO.DESDETAQUILLA2;
            registerDB.HASTATAQUILLA2 = registerDTO.HASTATAQUILLA2;
            registerDB.DESDETAQUILLA3 = registerDTO.DESDETAQUILLA3;
            registerDB.HASTATAQUILLA3 = registerDTO.HASTATAQUILLA3;
            registerDB.ULTABONADO = registerDTO.ULTABONADO;
            registerDB.EMPRESA1 = registerDTO.EMPRESA1;
            registerDB.EMPRESA2 = registerDTO.EMPRESA2;
            registerDB.EMPRESA3 = registerDTO.EMPRESA3;
            // Reverses the TIPO mapping in Get: any nonzero value becomes true. For example, 2
            // gives true, which Get later turns into 1.
            registerDB.TIPO = registerDTO.TIPO == null ? (bool?)null : registerDTO.TIPO != 0;
            registerDB.ALIAS = registerDTO.ALIAS;
            registerDB.VISIBLE = registerDTO.VISIBLE;
            registerDB.PLAZAS_PARKING = registerDTO.PLAZAS_PARKING;
            registerDB.PLAZAS_LIBRES = registerDTO.PLAZAS_LIBRES;
            registerDB.IDIOMA = registerDTO.IDIOMA;
            registerDB.BLOQUEADO = registerDTO.BLOQUEADO;
            registerDB.RED = registerDTO.RED;
            registerDB.EMAIL = registerDTO.EMAIL;
            registerDB.NUMERO_LISTA_ESPERA = registerDTO.NUMERO_LISTA_ESPERA;
            registerDB.URL_WEB = registerDTO.URL_WEB;
            registerDB.ID_BLOG = registerDTO.ID_BLOG;
            registerDB.TIPO_INSCRIPCION = registerDTO.TIPO_INSCRIPCION;
            registerDB.PUBLIC_ID = registerDTO.PUBLIC_ID;
            registerDB.SECRET_ID = registerDTO.SECRET_ID;
            registerDB.DIAFINREMESAS = registerDTO.DIAFINREMESAS;
            registerDB.ORDEN = registerDTO.ORDEN;
            registerDB.REGIONAL = registerDTO.REGIONAL;
            registerDB.FECHA_BLOQUEO_REMESA = registerDTO.FECHA_BLOQUEO_REMESA;
            registerDB.EMAIL_BAJAS = registerDTO.EMAIL_BAJAS;
            registerDB.ULT_ENVIO = registerDTO.ULT_ENVIO;
            registerDB.ULT_ENVIO_MODIFICACIONES = registerDTO.ULT_ENVIO_MODIFICACIONES;
            registerDB.ULT_ENVIO_ALTAS = registerDTO.ULT_ENVIO_ALTAS;
            registerDB.ULT_ENVIO_BAJAS = registerDTO.ULT_ENVIO_BAJAS;
        }


        /// <summary>
        /// C# picks this overload over the IEnumerable one when the argument is a List. Unlike that
        /// overload, a null List throws NullReferenceException at the foreach instead of returning
        /// an empty list.
        /// </summary>
        public static List<InstalacionesViewDTO> Get(List<INSTALACIONES> List)
        {
            List<InstalacionesViewDTO> DTOs = new List<InstalacionesViewDTO>();
            foreach (var item in List)
                DTOs.Add(Get(item));
            return DTOs;
        }
    }
}
