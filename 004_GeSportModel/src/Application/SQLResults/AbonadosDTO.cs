/*
 * Holds one record as a flat set of settable properties, plus two collections of related
 * MOVTOSCAJA and MOVTOSCURSOS items. The only logic is the constructor, which gives both
 * collections empty HashSet instances so a new object can be added to or enumerated at once. Unset
 * value-type properties keep their defaults: CODINSTALACION and CODIGO read 0, the nullable ones
 * read null, and strings read null.
 */
using System;
using System.Collections.Generic;

namespace GeSportModel.Application.SQLResults
{
    public class AbonadosDTO
    {
        /// <summary>
        /// Both collections start empty rather than null, but the public setters can later replace
        /// them with null, so the empty start holds only until a setter runs.
        /// </summary>
        public AbonadosDTO()
        {
            this.MOVTOSCAJA = new HashSet<MOVTOSCAJA>();
            this.MOVTOSCURSOS = new HashSet<MOVTOSCURSOS>();
        }

        /// <summary>
        /// CODINSTALACION and CODIGO are the only non-nullable decimals here, so an object never
        /// filled from data still carries 0 in both rather than null.
        /// </summary>
        public decimal CODINSTALACION { get; set; }
        public decimal CODIGO { get; set; }
        public string APELLIDOS { get; set; }
        public string NOMBRE { get; set; }
        public string DIRECCION { get; set; }
        public string POBLACION { get; set; }
        public string CODPOSTAL { get; set; }
        public Nullable<decimal> CODPROVINCIA { get; set; }
        public Nullable<decimal> CODBANCO { get; set; }
        public Nullable<decimal> CODAGENCIA { get; set; }
        public Nullable<decimal> DC { get; set; }
        public Nullable<decimal> CUENTA { get; set; }
        public Nullable<decimal> TELEFONO1 { get; set; }
        public Nullable<decimal> TELEFONO2 { get; set; }
        public string DNI { get; set; }
        public string EMAIL { get; set; }
        public string PROFESION { get; set; }
        public Nullable<decimal> CODCUOTA { get; set; }
        public Nullable<decimal> FORMAPAGO { get; set; }
        public Nullable<decimal> CODIGORELACION { get; set; }
        public Nullable<System.DateTime> FECNACIM { get; set; }
        public Nullable<System.DateTime> FECALTA { get; set; }
        public Nullable<System.DateTime> FECBAJA { get; set; }
        public string SEXO { get; set; }
        public string CURSILLISTA { get; set; }
        public Nullable<decimal> CODNIVEL { get; set; }
        public string PLANTILLA { get; set; }
        public string CODTARJETA { get; set; }
        public Nullable<System.DateTime> MODIFICADO { get; set; }
        public Nullable<decimal> ENVIADO { get; set; }
        public string PUBLICIDAD { get; set; }
        public string OBSERVACIONES { get; set; }
        public Nullable<System.DateTime> FEC_MOD { get; set; }
        public Nullable<System.DateTime> FECMODIF { get; set; }
        public Nullable<decimal> CODPROFESION { get; set; }
        public string CLAVEPAIS { get; set; }
        public Nullable<decimal> CODCONTROL { get; set; }
        public string MANDATO { get; set; }
        public Nullable<System.DateTime> FECHAFIRMA { get; set; }
        public Nullable<System.DateTime> FECALTARECIBOS { get; set; }
        public Nullable<decimal> IMP_DESCUENTO { get; set; }
        public string VALIDADO { get; set; }
        public string CODCONTROLIBAN { get; set; }
        public string CUENTAIBAN { get; set; }
        public Nullable<System.DateTime> FECMANDATO { get; set; }
        public string NUMTARJETA { get; set; }
        public string CADUCIDADTARJETA { get; set; }
        public string NACIONALIDAD { get; set; }
        public Nullable<System.DateTime> FECHAADVERTENCIA { get; set; }
        public Nullable<System.DateTime> FECHABLOQUEO { get; set; }
        public Nullable<decimal> TIPO_DIRECCION { get; set; }
        public Nullable<decimal> PISO { get; set; }
        public string PUERTA { get; set; }
        public Nullable<decimal> NUMERO { get; set; }
        public string TIPO_DOC { get; set; }
        public string RESTO_DIRECCION { get; set; }
        public string PAGADO_CAJA { get; set; }
        /// <summary>
        /// CODIGO_HALO is the only long-typed member; every other numeric property in the class is
        /// decimal.
        /// </summary>
        public Nullable<long> CODIGO_HALO { get; set; }
        public string SUPERAFIT { get; set; }

        /// <summary>
        /// Virtual, so a derived type may override how these collections are read or replaced. The
        /// HashSet from the constructor drops an item equal to one already present, judged by the
        /// element type's equality.
        /// </summary>
        public virtual ICollection<MOVTOSCAJA> MOVTOSCAJA { get; set; }
        public virtual ICollection<MOVTOSCURSOS> MOVTOSCURSOS { get; set; }
    }
}
