/*
 * Holds several plain data classes with public get/set properties and no logic. DiaFinRemesas and
 * Empresa1DTO each wrap a single non-nullable decimal. CODINSTALACION is decimal in AbonadosDTO3,
 * GetInstalacionesUsuariosInstalaciones, InstalacionesDTO2 and InstalacionesDTO4, but int in
 * InstalacionesDTO3 and InstalacionsDTO5. Moving a code between these classes therefore needs an
 * explicit decimal-to-int conversion, which fails or truncates for fractional or out-of-range
 * values.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysInstalacionesServices
{
    public partial class AbonadosDTO3
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODIGO { get; set; }
        public string NOMBRE { get; set; }
        public string APELLIDOS { get; set; }
        public string DNI { get; set; }
        public DateTime? FECNACIM { get; set; }
        /// <summary>
        /// EDAD is stored as its own nullable field beside FECNACIM, and nothing in this class
        /// keeps the two consistent.
        /// </summary>
        public decimal? EDAD { get; set; }
    }

    public partial class DiaFinRemesas
    {
        /// <summary>
        /// DIAFINREMESAS is a non-nullable decimal, so a missing value cannot be represented and
        /// reads 0.
        /// </summary>
        public decimal DIAFINREMESAS { get; set; }
    }

    public partial class Empresa1DTO
    {
        /// <summary>
        /// EMPRESA1 is non-nullable here, while InstalacionesDTO2 declares EMPRESA1 as decimal?.
        /// Copying from there needs a rule for null.
        /// </summary>
        public decimal EMPRESA1 { get; set; }
    }

    public partial class GetInstalacionesUsuariosInstalaciones
    {
        public decimal CODINSTALACION { get; set; }
        public string NOMBRE { get; set; }
        /// <summary>
        /// VISIBLE is decimal?, not bool, so code testing it must compare against numeric values
        /// and handle null.
        /// </summary>
        public decimal? VISIBLE { get; set; }
        public string IDIOMA { get; set; }
        public string ALIAS { get; set; }
    }

    public partial class InstalacionesDTO2
    {
        public decimal CODINSTALACION { get; set; }
        public string NOMBRE { get; set; }
        public string DIRECCION { get; set; }
        public string POBLACION { get; set; }
        public string CPOSTAL { get; set; }
        public string CONTROLSALIDA { get; set; }
        public decimal? DIACONTROLRECIBOS { get; set; }
        public DateTime? FECULTTRASPASO { get; set; }
        /// <summary>
        /// Each DESDETAQUILLA/HASTATAQUILLA pair from 1 to 3 is nullable field by field. One end of
        /// a pair can be set while the other is null, and nothing here checks that DESDE does not
        /// exceed HASTA.
        /// </summary>
        public decimal? DESDETAQUILLA1 { get; set; }
        public decimal? HASTATAQUILLA1 { get; set; }
        public decimal? DESDETAQUILLA2 { get; set; }
        public decimal? HASTATAQUILLA2 { get; set; }
        public decimal? DESDETAQUILLA3 { get; set; }
        public decimal? HASTATAQUILLA3 { get; set; }
        public decimal? ULTABONADO { get; set; }
        /// <summary>
        /// EMPRESA1 to EMPRESA3 are nullable here, unlike the non-nullable EMPRESA1 in Empresa1DTO.
        /// </summary>
        public decimal? EMPRESA1 { get; set; }
        public decimal? EMPRESA2 { get; set; }
        public decimal? EMPRESA3 { get; set; }
        public decimal? TIPO { get; set; }
        public string ALIAS { get; set; }
        public decimal? VISIBLE { get; set; }
        public decimal? PLAZAS_PARKING { get; set; }
        public decimal? PLAZAS_LIBRES { get; set; }
        public string IDIOMA { get; set; }
        public string BLOQUEADO { get; set; }
        public decimal? RED { get; set; }
        public string EMAIL { get; set; }
        public decimal? NUMERO_LISTA_ESPERA { get; set; }
        public string URL_WEB { get; set; }
        public decimal? ID_BLOG { get; set; }
        public string TIPO_INSCRIPCION { get; set; }
        public string PUBLIC_ID { get; set; }
        public string SECRET_ID { get; set; }
        /// <summary>
        /// DIAFINREMESAS is non-nullable here, as in the DiaFinRemesas class, unlike most numeric
        /// fields of this class.
        /// </summary>
        public decimal DIAFINREMESAS { get; set; }
        public decimal? ORDEN { get; set; }
        public string REGIONAL { get; set; }
        /// <summary>
        /// FECHA_BLOQUEO_REMESA is a non-nullable DateTime, so when unset it reads
        /// DateTime.MinValue instead of null. This differs from the nullable ULT_ENVIO dates below.
        /// </summary>
        public DateTime FECHA_BLOQUEO_REMESA { get; set; }
        public string EMAIL_BAJAS { get; set; }
        /// <summary>
        /// The four ULT_ENVIO dates are separate nullable fields, each set or left null on its own.
        /// </summary>
        public DateTime? ULT_ENVIO { get; set; }
        public DateTime? ULT_ENVIO_MODIFICACIONES { get; set; }
        public DateTime? ULT_ENVIO_ALTAS { get; set; }
        public DateTime? ULT_ENVIO_BAJAS { get; set; }
        public string EMAIL_FACTURAS { get; set; }
        public string HALO_FACILITY_ID { get; set; }
        public string HALO_CLIENT_ID { get; set; }
        public string HALO_CLIENT_SECRET { get; set; }
    }

    public partial class InstalacionesDTO3
    {
        /// <summary>
        /// CODINSTALACION is int here, so values from the decimal-typed classes in this namespace
        /// must be converted.
        /// </summary>
        public int CODINSTALACION { get; set; }
        public string NOMBRE { get; set; }
    }

    public partial class InstalacionesDTO4
    {
        public decimal CODINSTALACION { get; set; }
        public decimal? ULTABONADO { get; set; }
        public string CPOSTAL { get; set; }
        public string POBLACION { get; set; }
    }

    public partial class InstalacionsDTO5
    {
        public int CODINSTALACION { get; set; }
        public string ALIAS { get; set; }
        /// <summary>
        /// ULTIMO_BLOQUEO is nullable, while BLOQUEO is a separate string with no link to it in
        /// this class.
        /// </summary>
        public DateTime? ULTIMO_BLOQUEO { get; set; }
        public string BLOQUEO { get; set; }
    }
}
