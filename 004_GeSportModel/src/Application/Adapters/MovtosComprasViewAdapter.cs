/*
 * Converts MOVTOSCOMPRAS records to AbonadosFilter objects and back, field by field under the same
 * names, with no conversion. Get builds new objects, singly or as lists. Set overwrites a record
 * the caller already holds, so the two are inverses for the seventeen fields listed.
 */
using GeSportModel.Application.ViewDTOs;
using System.Collections.Generic;

namespace GeSportModel.Application.Adapters
{
    public static class MovtosComprasViewAdapter
    {
        /// <summary>
        /// A null record gives null.
        /// </summary>
        public static AbonadosFilter Get(MOVTOSCOMPRAS r)
        {
            if (r == null)
                return null;

            return new AbonadosFilter()
            {
                ACCION = r.ACCION,
                APUNTE = r.APUNTE,
                CODBANCO = r.CODBANCO,
                CODCAJA = r.CODCAJA,
                CODCONCEPTO = r.CODCONCEPTO,
                CODEMPRESA = r.CODEMPRESA,
                CODINSTALACION = r.CODINSTALACION,
                CODPROVEEDOR = r.CODPROVEEDOR,
                CODUSUARIO = r.CODUSUARIO,
                CONCEPTOSCOMPRAS = r.CONCEPTOSCOMPRAS,
                DESCRIPCION = r.DESCRIPCION,
                ENVIADO = r.ENVIADO,
                FECHA = r.FECHA,
                HORA = r.HORA,
                IMPORTE = r.IMPORTE,
                NUMTICKET = r.NUMTICKET,
                TICKETDEVOL = r.TICKETDEVOL,
            };
        }

        /// <summary>
        /// A null sequence gives an empty list; otherwise there is one entry per element, null
        /// elements included.
        /// </summary>
        public static List<AbonadosFilter> Get(IEnumerable<MOVTOSCOMPRAS> registerList)
        {
            List<AbonadosFilter> MovtosComprasViewList = new List<AbonadosFilter>();

            if (registerList == null)
                return MovtosComprasViewList;

            foreach (MOVTOSCOMPRAS register in registerList)
                MovtosComprasViewList.Add(Get(register));

            return MovtosComprasViewList;
        }

        /// <summary>
        /// Neither argument is checked for null. Every field, the code fields included, is replaced
        /// by whatever r holds.
        /// </summary>
        public static void Set(AbonadosFilter r, ref MOVTOSCOMPRAS registerDB)
        {
            registerDB.ACCION = r.ACCION;
            registerDB.APUNTE = r.APUNTE;
            registerDB.CODBANCO = r.CODBANCO;
            registerDB.CODCAJA = r.CODCAJA;
            registerDB.CODCONCEPTO = r.CODCONCEPTO;
            registerDB.CODEMPRESA = r.CODEMPRESA;
            registerDB.CODINSTALACION = r.CODINSTALACION;
            registerDB.CODPROVEEDOR = r.CODPROVEEDOR;
            registerDB.CODUSUARIO = r.CODUSUARIO;
            registerDB.CONCEPTOSCOMPRAS = r.CONCEPTOSCOMPRAS;
            registerDB.DESCRIPCION = r.DESCRIPCION;
            registerDB.ENVIADO = r.ENVIADO;
            registerDB.FECHA = r.FECHA;
            registerDB.HORA = r.HORA;
            registerDB.IMPORTE = r.IMPORTE;
            registerDB.NUMTICKET = r.NUMTICKET;
            registerDB.TICKETDEVOL = r.TICKETDEVOL;
        }

        /// <summary>
        /// C# chooses this over the IEnumerable overload for List arguments. A null List throws at
        /// the foreach instead of returning an empty list.
        /// </summary>
        public static List<AbonadosFilter> Get(List<MOVTOSCOMPRAS> List)
        {
            List<AbonadosFilter> list = new List<AbonadosFilter>();
            foreach (var item in List)
                list.Add(Get(item));
            return list;
        }
    }
}
