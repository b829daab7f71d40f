/*
 * Holds one row of values with no logic. Apart from the private listaEmpresas property, it
 * declares the same public members as InstalacionesViewDTO, so the two need editing together to
 * stay alike.
 */
using System;
using System.Collections.Generic;

namespace GeSportModel.Application.ViewDTOs.Instalaciones
{
    public class InstalacionesDTO
    {
        private List<Empresas.EmpresasDTO> listaEmpresas { get; set; }
        /// <summary>
        /// CODINSTALACION is the one non-nullable key; it reads 0 when unset.
        /// </summary>
        public decimal CODINSTALACION { get; set; }
        public string NOMBRE { get; set; }
        public string DIRECCION { get; set; }
        public string POBLACION { get; set; }
        public string CPOSTAL { get; set; }
        public string CONTROLSALIDA { get; set; }
        public Nullable<decimal> DIACONTROLRECIBOS { get; set; }
        public Nullable<System.DateTime> FECULTTRASPASO { get; set; }
        /// <summary>
        /// These are three DESDE/HASTA pairs of nullable decimals. Either bound of a pair can be
        /// null on its own, and nothing here checks that DESDE is not above HASTA.
        /// </summary>
        public Nullable<decimal> DESDETAQUILLA1 { get; set; }
        public Nullable<decimal> HASTATAQUILLA1 { get; set; }
        public Nullable<decimal> DESDETAQUILLA2 { get; set; }
        public Nullable<decimal> HASTATAQUILLA2 { get; set; }
        public Nullable<decimal> DESDETAQUILLA3 { get; set; }
        public Nullable<decimal> HASTATAQUILLA3 { get; set; }
        public Nullable<decimal> ULTABONADO { get; set; }
        public Nullable<decimal> EMPRESA1 { get; set; }
        public Nullable<decimal> EMPRESA2 { get; set; }
        public Nullable<decimal> EMPRESA3 { get; set; }
        public Nullable<decimal> TIPO { get; set; }
        public string ALIAS { get; set; }
        public Nullable<decimal> VISIBLE { get; set; }
        public Nullable<decimal> PLAZAS_PARKING { get; set; }
        public Nullable<decimal> PLAZAS_LIBRES { get; set; }
        public string IDIOMA { get; set; }
        public string BLOQUEADO { get; set; }
        public Nullable<decimal> RED { get; set; }
        public string EMAIL { get; set; }
        public Nullable<decimal> NUMERO_LISTA_ESPERA { get; set; }
        public string URL_WEB { get; set; }
        public Nullable<decimal> ID_BLOG { get; set; }
        public string TIPO_INSCRIPCION { get; set; }
        public string PUBLIC_ID { get; set; }
        public string SECRET_ID { get; set; }
        /// <summary>
        /// DIAFINREMESAS and FECHA_BLOQUEO_REMESA are non-nullable, so a new instance reads 0 and
        /// DateTime.MinValue instead of null. Those defaults can pass for real values.
        /// </summary>
        public decimal DIAFINREMESAS { get; set; }
        public Nullable<decimal> ORDEN { get; set; }
        public string REGIONAL { get; set; }
        public System.DateTime FECHA_BLOQUEO_REMESA { get; set; }
        public string EMAIL_BAJAS { get; set; }
        /// <summary>
        /// The four ULT_ENVIO dates are independent nullable values, and none is derived from
        /// another.
        /// </summary>
        public Nullable<System.DateTime> ULT_ENVIO { get; set; }
        public Nullable<System.DateTime> ULT_ENVIO_MODIFICACIONES { get; set; }
        public Nullable<System.DateTime> ULT_ENVIO_ALTAS { get; set; }
        public Nullable<System.DateTime> ULT_ENVIO_BAJAS { get; set; }
    }
}
