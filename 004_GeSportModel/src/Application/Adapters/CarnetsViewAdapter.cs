/*
 * Copies the eight carnet fields between CARNETS records and CarnetsViewDTO objects, one at a time
 * or over a sequence. The list overloads call the single-record Get for each item, and Set copies
 * in the opposite direction onto an existing record.
 */
using System.Collections.Generic;

using GeSportModel.Application.ViewDTOs;

namespace GeSportModel.Application.Adapters
{
    public static class CarnetsViewAdapter
    {
        public static CarnetsViewDTO Get(CARNETS register)
        {
            if (register == null)
                return null;
            return new CarnetsViewDTO
            {
                APELLIDOS = register.APELLIDOS,
                CODIGO = register.CODIGO,
                CODINSTALACION = register.CODINSTALACION,
                CODSESION = register.CODSESION,
                CODUSUARIO = register.CODUSUARIO,
                GRABACION = register.GRABACION,
                NOMBRE = register.NOMBRE,
                TEXTO = register.TEXTO,
            };
        }

        /// <summary>
        /// A null sequence gives an empty list. Null items inside it become null entries, because
        /// the single-record Get maps null to null.
        /// </summary>
        public static List<CarnetsViewDTO> Get(IEnumerable<CARNETS> registerList)
        {
            var resp = new List<CarnetsViewDTO>();
            if (registerList == null)
                return resp;

            foreach (var item in registerList)
            {
                resp.Add(Get(item));
            }
            return resp;
        }

        /// <summary>
        /// Overwrites all eight fields of the existing record in place, so both arguments must be
        /// non-null.
        /// </summary>
        public static void Set(CarnetsViewDTO registerDTO, ref CARNETS registerDB)
        {
            registerDB.APELLIDOS = registerDTO.APELLIDOS;
            registerDB.CODIGO = registerDTO.CODIGO;
            registerDB.CODINSTALACION = registerDTO.CODINSTALACION;
            registerDB.CODSESION = registerDTO.CODSESION;
            registerDB.CODUSUARIO = registerDTO.CODUSUARIO;
            registerDB.GRABACION = registerDTO.GRABACION;
            registerDB.NOMBRE = registerDTO.NOMBRE;
            registerDB.TEXTO = registerDTO.TEXTO;
        }

        /// <summary>
        /// A List&lt;CARNETS&gt; argument binds to this overload rather than the IEnumerable one.
        /// It has no null check, so the list passed must be non-null.
        /// </summary>
        public static List<CarnetsViewDTO> Get(List<CARNETS> List)
        {
            var respuesta = new List<CarnetsViewDTO>();
            foreach (var item in List)
            {
                respuesta.Add(Get(item));
            }
            return respuesta;
        }

    }
}
