/*
 * Plain data-holder classes, each a flat set of public auto-properties with no constructors,
 * methods or validation, so nothing here fills, checks or derives a value. The classes never
 * reference one another. Many share the column-style names CODINSTALACION and CODSESION, but the
 * declared types differ (decimal, decimal?, byte), so joining or comparing rows across classes
 * needs explicit conversion. Non-nullable value-type properties read 0, false or DateTime.MinValue
 * until set, while nullable ones and strings start as null, so callers cannot tell "unset" from a
 * real zero on the non-nullable ones.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    /// <summary>
    /// The widest class here, and its nullability is mixed: only CODINSTALACION, DIAFINREMESAS and
    /// FECHA_BLOQUEO_REMESA are non-nullable value types. Every other value-type property is
    /// nullable.
    /// </summary>
    public class InstalacionesDTO
    {
        public decimal CODINSTALACION { get; set; }
        public string NOMBRE { get; set; }
        public string DIRECCION { get; set; }
        public string POBLACION { get; set; }
        public string CPOSTAL { get; set; }
        /// <summary>
        /// Declared as string here, while LectorDTO declares CONTROLSALIDA as decimal?, so copying
        /// between the two needs a parse or format step.
        /// </summary>
        public string CONTROLSALIDA { get; set; }
        public decimal? DIACONTROLRECIBOS { get; set; }
        public DateTime? FECULTTRASPASO { get; set; }
        /// <summary>
        /// Three DESDE/HASTA pairs numbered 1 to 3, each bound independently nullable, so range
        /// checks must handle a pair where only one side is set.
        /// </summary>
        public decimal? DESDETAQUILLA1 { get; set; }
        public decimal? HASTATAQUILLA1 { get; set; }
        public decimal? DESDETAQUILLA2 { get; set; }
        public decimal? HASTATAQUILLA2 { get; set; }
        public decimal? DESDETAQUILLA3 { get; set; }
        public decimal? HASTATAQUILLA3 { get; set; }
        public decimal? ULTABONADO { get; set; }
        public decimal? EMPRESA1 { get; set; }
        public decimal? EMPRESA2 { get; set; }
        public decimal? EMPRESA3 { get; set; }
        /// <summary>
        /// Nullable bool, so it has three states (null, true, false). LectorDTO and LisgruposDTO
        /// declare TIPO as string instead.
        /// </summary>
        public bool? TIPO { get; set; }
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
        /// Non-nullable, so a new instance reads 0 here rather than null.
        /// </summary>
        public decimal DIAFINREMESAS { get; set; }
        public decimal? ORDEN { get; set; }
        public string REGIONAL { get; set; }
        /// <summary>
        /// Non-nullable DateTime, so it reads DateTime.MinValue until assigned, unlike the nullable
        /// dates around it.
        /// </summary>
        public DateTime FECHA_BLOQUEO_REMESA { get; set; }
        public string EMAIL_BAJAS { get; set; }
        /// <summary>
        /// Four separate nullable timestamps. Null on any one is the only way this class marks that
        /// value as absent.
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

    /// <summary>
    /// Two-field pairing of an installation code with a string. The class enforces no uniqueness of
    /// CODINSTALACION.
    /// </summary>
    public class Instalaciones_centrostrabajoDTO
    {
        public decimal CODINSTALACION { get; set; }
        public string CENTRO_TRABAJO { get; set; }
    }

    public class Instalaciones_delegacionesDTO
    {
        public decimal CODINSTALACION { get; set; }
        public string DELEGACION { get; set; }
    }

    /// <summary>
    /// Both codes are non-nullable decimals, so an unset instance reads 0 for each.
    /// </summary>
    public class Instalaciones_grabacionDTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal INSTALACIONPERMISO { get; set; }
    }

    /// <summary>
    /// Holds only the installation code; this class and Instalaciones_recibos_24hDTO carry nothing
    /// else.
    /// </summary>
    public class Instalaciones_imagenesDTO
    {
        public decimal CODINSTALACION { get; set; }
    }

    public class Instalaciones_recibos_24hDTO
    {
        public decimal CODINSTALACION { get; set; }
    }

    /// <summary>
    /// Opens with the same four fields (CODINSTALACION, NUMERO, CODSESION, CODUSUARIO) as
    /// LisaltasbajasmesesDTO, LisasistenciasDTO, LisbajasDTO and LisgruposfamiliasDTO.
    /// </summary>
    public class LauxiliaresDTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal NUMERO { get; set; }
        public decimal CODSESION { get; set; }
        public decimal CODUSUARIO { get; set; }
        public string CODIGO { get; set; }
        public string DESCRIPCION { get; set; }
    }

    /// <summary>
    /// Apart from CODINSTALACION, every property is a string or a nullable value type, so a partly
    /// filled instance keeps nulls rather than zeros.
    /// </summary>
    public class LectorDTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal? SCORE { get; set; }
        public decimal? TIEMPOAPERTURA { get; set; }
        public decimal? TIEMPOMENSAJES { get; set; }
        /// <summary>
        /// The MSJ properties are independent strings. Nothing here supplies a fallback when one is
        /// null or empty.
        /// </summary>
        public string MSJIDMAL { get; set; }
        public string MSJMANOMAL { get; set; }
        public string MSJOK { get; set; }
        public string MSJHORARIOMAL { get; set; }
        public string MSJBAJA { get; set; }
        public string MSJIMPAGADO { get; set; }
        public string MSJVARIOS { get; set; }
        public decimal? CODGRABACION { get; set; }
        public decimal? IDLECTOR1 { get; set; }
        public decimal? IDLECTOR2 { get; set; }
        public decimal? LECTORES { get; set; }
        public decimal? PUERTO { get; set; }
        /// <summary>
        /// The reader address properties are strings with no format check, and their numbering is
        /// irregular: IPLECTOR1 and 2, IPLECTORENTRADA3 to 5, IPLECTORSALIDA unnumbered, then
        /// IPLECTORSALIDA2 to 4. Code that walks them must name each one.
        /// </summary>
        public string IPLECTOR1 { get; set; }
        public string IPLECTOR2 { get; set; }
        public string TIPO { get; set; }
        public string IPLECTORSALIDA { get; set; }
        public string MSJSALIDA { get; set; }
        public string IPLECTORSALIDACUR { get; set; }
        public string MSJCURSILLISTA { get; set; }
        public string MSJNUMEROACCESOS { get; set; }
        public string MSJACCESODUPLICADO { get; set; }
        public string IPLECTORSALIDA2 { get; set; }
        public string IPLECTORENTRADA3 { get; set; }
        public string IPLECTORSALIDA3 { get; set; }
        public string IPLECTORCUR { get; set; }
        public string IPLECTORENTRADA4 { get; set; }
        public string IPLECTORSALIDA4 { get; set; }
        public string CHAR_ENTRADA { get; set; }
        public string CHAR_SALIDA { get; set; }
        public string MSJMINUSVALIA { get; set; }
        public decimal? CONTROLSALIDA { get; set; }
        public string MISMAELECTRONICA_ENTRADA_SAL { get; set; }
        public string IPLECTORENTRADA5 { get; set; }
        public string PARKING_ENTRADA { get; set; }
        public string PARKING_SALIDA { get; set; }
    }

    /// <summary>
    /// A non-nullable decimal code with two string columns named ES and PT.
    /// </summary>
    public class Lesion_incidenciaDTO
    {
        public decimal  CODLESION { get; set; }
        public string ES { get; set; }
        public string PT { get; set; }
    }

    /// <summary>
    /// After the shared four-field header, PARTIDA is followed by twelve ALTASM/BAJASM pairs
    /// numbered 1 to 12, all nullable. A total over them must skip or zero nulls: with ALTASM1 = 5,
    /// ALTASM2 = null and ALTASM3 = 2, summing with ?? 0 gives 7, while adding the nullables
    /// directly gives null.
    /// </summary>
    public class LisaltasbajasmesesDTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal NUMERO { get; set; }
        public decimal CODSESION { get; set; }
        public decimal CODUSUARIO { get; set; }
        public string ABONO { get; set; }
        public decimal? PARTIDA { get; set; }
        public decimal? ALTASM1 { get; set; }
        public decimal? BAJASM1 { get; set; }
        public decimal? ALTASM2 { get; set; }
        public decimal? BAJASM2 { get; set; }
        public decimal? ALTASM3 { get; set; }
        public decimal? BAJASM3 { get; set; }
        public decimal? ALTASM4 { get; set; }
        public decimal? BAJASM4 { get; set; }
        public decimal? ALTASM5 { get; set; }
        public decimal? BAJASM5 { get; set; }
        public decimal? ALTASM6 { get; set; }
        public decimal? BAJASM6 { get; set; }
        public decimal? ALTASM7 { get; set; }
        public decimal? BAJASM7 { get; set; }
        public decimal? ALTASM8 { get; set; }
        public decimal? BAJASM8 { get; set; }
        public decimal? ALTASM9 { get; set; }
        public decimal? BAJASM9 { get; set; }
        public decimal? ALTASM10 { get; set; }
        public decimal? BAJASM10 { get; set; }
        public decimal? ALTASM11 { get; set; }
        public decimal? BAJASM11 { get; set; }
        public decimal? ALTASM12 { get; set; }
        public decimal? BAJASM12 { get; set; }
    }

    /// <summary>
    /// CODIGO is a non-nullable decimal here, and the three DIAS_ columns are also non-nullable, so
    /// they read 0 when unset. TELEFONO is a nullable decimal rather than a string.
    /// </summary>
    public class LisalumnoscursosDTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODSESION { get; set; }
        public decimal CODCURSO { get; set; }
        public string NOMBRE { get; set; }
        public string APELLIDOS { get; set; }
        public DateTime? FECNACIM { get; set; }
        public decimal CODIGO { get; set; }
        public string DOMILICIO { get; set; }
        public string CODPOSTAL { get; set; }
        public string POBLACION { get; set; }
        public decimal? TELEFONO { get; set; }
        public decimal? IMPORTE { get; set; }
        public decimal DIAS_CURSO { get; set; }
        public decimal DIAS_FALTA { get; set; }
        public decimal DIAS_ASISTENCIA { get; set; }
    }

    /// <summary>
    /// CODINSTALACION is a byte here, not a decimal, so it only holds 0 to 255. Converting a
    /// decimal code of 300 with (byte) throws OverflowException.
    /// </summary>
    public class LisanalisisabonadosDTO
    {
        public decimal CODSESION { get; set; }
        public byte CODINSTALACION { get; set; }
        public string DESCRIPCION { get; set; }
        public decimal? ALTAS { get; set; }
        public decimal? BAJAS { get; set; }
        /// <summary>
        /// The ratio-style columns are stored values only; the class computes none of them from
        /// ALTAS, BAJAS or ABONADOS.
        /// </summary>
        public decimal? ROTACION { get; set; }
        public decimal? DESERCION { get; set; }
        public decimal? RETENCION { get; set; }
        public decimal? ABONADOS { get; set; }
        public decimal? INCORPORACION { get; set; }
        public decimal? REINCORPORACION { get; set; }
        public decimal? ABONADOS_FIELES { get; set; }
        public decimal? ABONADOS_FIELES1 { get; set; }
        public decimal? FIDELIZACION { get; set; }
        public decimal? TITULARES { get; set; }
    }

    /// <summary>
    /// Uses byte for CODINSTALACION like LisanalisisabonadosDTO, with the same 0 to 255 range,
    /// though here it is declared first.
    /// </summary>
    public class LisanalisisdevolucionesDTO
    {
        public byte CODINSTALACION { get; set; }
        public decimal CODSESION { get; set; }
        public string DESCRIPCION { get; set; }
        public decimal? DEVOLUCION { get; set; }
        public decimal? RECOBRO { get; set; }
        public decimal? MOROSIDAD { get; set; }
        public decimal? ESFUERZO { get; set; }
    }

    /// <summary>
    /// Keeps the shared four-field header used by LauxiliaresDTO and others.
    /// </summary>
    public class LisasistenciasDTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal NUMERO { get; set; }
        public decimal CODSESION { get; set; }
        public decimal CODUSUARIO { get; set; }
        public DateTime? DIAMAXASISTENCIA { get; set; }
        public decimal? CANTMAXASISTENCIA { get; set; }
        public decimal? USOSMES { get; set; }
        /// <summary>
        /// Fifteen nullable properties run from D8H_9H to D22H_23H, each named with consecutive
        /// numbers. A sum over them has to treat null explicitly.
        /// </summary>
        public decimal? D8H_9H { get; set; }
        public decimal? D9H_10H { get; set; }
        public decimal? D10H_11H { get; set; }
        public decimal? D11H_12H { get; set; }
        public decimal? D12H_13H { get; set; }
        public decimal? D13H_14H { get; set; }
        public decimal? D14H_15H { get; set; }
        public decimal? D15H_16H { get; set; }
        public decimal? D16H_17H { get; set; }
        public decimal? D17H_18H { get; set; }
        public decimal? D18H_19H { get; set; }
        public decimal? D19H_20H { get; set; }
        public decimal? D20H_21H { get; set; }
        public decimal? D21H_22H { get; set; }
        public decimal? D22H_23H { get; set; }
        public DateTime? DIAMAXMUJERES { get; set; }
        public decimal? CANTMAXMUJERES { get; set; }
        public DateTime? DIAMAXHOMBRES { get; set; }
        public decimal? CANTMAXHOMBRES { get; set; }
        /// <summary>
        /// Both averages are stored values and are not derived from the per-slot properties above.
        /// </summary>
        public decimal? MEDIALABORAL { get; set; }
        public decimal? MEDIAFINSEMANA { get; set; }
    }

    /// <summary>
    /// Carries nine MES properties (MES1 to MES9) and five from HASTA16 to MAS64, all nullable.
    /// </summary>
    public class LisbajasDTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal NUMERO { get; set; }
        public decimal CODSESION { get; set; }
        public decimal CODUSUARIO { get; set; }
        public decimal? HOMBRES { get; set; }
        public decimal? MUJERES { get; set; }
        public decimal? HASTA16 { get; set; }
        public decimal? DE17A32 { get; set; }
        public decimal? DE33A48 { get; set; }
        public decimal? DE49A64 { get; set; }
        public decimal? MAS64 { get; set; }
        public decimal? MES1 { get; set; }
        public decimal? MES2 { get; set; }
        public decimal? MES3 { get; set; }
        public decimal? MES4 { get; set; }
        public decimal? MES5 { get; set; }
        public decimal? MES6 { get; set; }
        public decimal? MES7 { get; set; }
        public decimal? MES8 { get; set; }
        public decimal? MES9 { get; set; }
        public decimal? ABMESANTERIOR { get; set; }
        public decimal? ALTAS { get; set; }
        public decimal? BAJAS { get; set; }
        /// <summary>
        /// TOTALNETO is held as given. Nothing here ties it to ALTAS, BAJAS or ABONADOS, so a
        /// consumer wanting consistency must check it.
        /// </summary>
        public decimal? TOTALNETO { get; set; }
        public decimal? ABMES { get; set; }
    }

    /// <summary>
    /// FECHA is non-nullable while FECHA_DESBLOQUEO is nullable, so a row always has a FECHA value
    /// but may lack the second date. BLOQUEADO is a string, not a bool.
    /// </summary>
    public class LisbloqueosDTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODSESION { get; set; }
        public decimal CODIGO { get; set; }
        public string NOMBRE { get; set; }
        public DateTime FECHA { get; set; }
        public DateTime? FECHA_DESBLOQUEO { get; set; }
        public string TELEFONO1 { get; set; }
        public string TELEFONO2 { get; set; }
        public string EMAIL { get; set; }
        public string BLOQUEADO { get; set; }
        public string APELLIDOS { get; set; }
    }

    /// <summary>
    /// IMPORTE_REAL and IMPORTE_PAGADO are both nullable. Subtracting them with plain operators
    /// yields null if either is null; for example, 50 minus null gives null, not 50.
    /// </summary>
    public class LiscursoserrorescursillistasDTO
    {
        public decimal CODSESION { get; set; }
        public decimal CODIGO { get; set; }
        public decimal CODCURSO { get; set; }
        public string MOTIVO { get; set; }
        public decimal CODINSTALACION { get; set; }
        public string CURSO { get; set; }
        public decimal? IMPORTE_REAL { get; set; }
        public decimal? IMPORTE_PAGADO { get; set; }
    }

    /// <summary>
    /// All four date and amount properties are nullable, while the two codes are not.
    /// </summary>
    public class LisdevolucionesmesDTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODSESION { get; set; }
        public DateTime? FECHA { get; set; }
        public DateTime? FECHADEVOLUCION { get; set; }
        public decimal? TOTAL { get; set; }
        public decimal? IMPORTE { get; set; }
    }

    public class LiserrorrecibosDTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODSESION { get; set; }
        public decimal CODIGO { get; set; }
        public string NOMBRE { get; set; }
        public string APELLIDOS { get; set; }
        public DateTime? FECALTA { get; set; }
        public DateTime? FECBAJA { get; set; }
        public decimal? CODCUOTA { get; set; }
    }

    /// <summary>
    /// Nullable&lt;decimal&gt; is the same type as decimal?. Every value-type property here is
    /// nullable, including the codes, so none defaults to zero.
    /// </summary>
    public class LisFacturaDTO
    {
        public Nullable<decimal> CODINSTALACION { get; set; }
        public Nullable<decimal> CODSESION { get; set; }
        public Nullable<decimal> CODEMPRESA { get; set; }
        public string DESCRIPCION { get; set; }
        public Nullable<decimal> IVA { get; set; }
        public Nullable<decimal> IMPORTE { get; set; }
        public Nullable<decimal> CODCONCEPTO { get; set; }
        public Nullable<decimal> PRECIO { get; set; }
        public Nullable<decimal> CANTIDAD { get; set; }
        public string NUMFACTURA { get; set; }
        public Nullable<DateTime> FECHA { get; set; }
        public Nullable<decimal> CODIGO { get; set; }
        public Nullable<decimal> NUMLINEA { get; set; }
    }

    /// <summary>
    /// CODCUOTA is the only non-nullable property in this class, so it reads 0 when unset, while
    /// EDAD and the dates stay null.
    /// </summary>
    public class LisgruposDTO
    {
        public Nullable<decimal>  CODINSTALACION { get; set; }
        public string INSTALACION { get; set; }
        public Nullable<decimal> CODIGO { get; set; }
        public string NOMBRE { get; set; }
        public string APELLIDOS { get; set; }
        public Nullable<DateTime> FECNACIM { get; set; }
        public Nullable<decimal> EDAD { get; set; }
        public Nullable<DateTime> FECALTA { get; set; }
        public Nullable<DateTime> FECBAJA { get; set; }
        public decimal CODCUOTA { get; set; }
        public string DESCRIPCION { get; set; }
        public Nullable<decimal> CODIGORELACION { get; set; }
        public Nullable<decimal> RELACION { get; set; }
        public string TIPO { get; set; }
        public Nullable<decimal> CODSESION { get; set; }
    }

    public class LisgruposfamiliasDTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal NUMERO { get; set; }
        public decimal CODSESION { get; set; }
        public decimal CODUSUARIO { get; set; }
        public decimal? MIEMBROS { get; set; }
        public decimal? ABONADOS { get; set; }
        public decimal? FAMILIARES { get; set; }
    }

    public class LismaterialDTO
    {
        public decimal CODSESION { get; set; }
        public string NOMEMPRESA { get; set; }
        public decimal CODMATERIAL { get; set; }
        public string DESCRIPCION { get; set; }
        public decimal? CANTIDAD { get; set; }
        public string CODLIBRA { get; set; }
        public decimal CODINSTALACION { get; set; }
    }

    /// <summary>
    /// The installation code is named CODINST here instead of CODINSTALACION, so name-based access
    /// must use CODINST. Every value-type property is nullable.
    /// </summary>
    public class LispromoDTO
    {
        public decimal? CODINST { get; set; }
        public string INSTALACION { get; set; }
        public DateTime? FECHA { get; set; }
        public decimal? ID_PROMO { get; set; }
        public string PROMOCION { get; set; }
        public decimal? CODIGO { get; set; }
        public decimal? IMP_DESCUENTO { get; set; }
        public DateTime? FECALTARECIBOS { get; set; }
        public string VALIDADO { get; set; }
        public DateTime? FECALTA { get; set; }
        public DateTime? FECBAJA { get; set; }
        public decimal? IMP_DTO_RECIBO { get; set; }
        public decimal? ID_PROMOCION_AMIGO { get; set; }
        public string PROMO_AMIGO { get; set; }
        public decimal? CODAMIGO { get; set; }
        public decimal? DTO_AMIGO { get; set; }
        public DateTime? FECALTARECBAMIGO { get; set; }
        public string VALIDADO_AMIGO { get; set; }
        public DateTime? FECALTA_AMIGO { get; set; }
        public DateTime? FECBAJA_AMIGO { get; set; }
        /// <summary>
        /// Spelled IMP_DTP_RECIBO_AMIGO, unlike IMP_DTO_RECIBO above. Lookups by name must use it
        /// exactly as written.
        /// </summary>
        public decimal? IMP_DTP_RECIBO_AMIGO { get; set; }
        public decimal? CODSESION { get; set; }
    }

    /// <summary>
    /// Codes are non-nullable. FECHA is nullable, and USUARIO and MOTIVO are free strings.
    /// </summary>
    public class LisrectificadosDTO
    {
        public decimal CODSESION { get; set; }
        public decimal CODINSTALACION { get; set; }
        public decimal CODIGO { get; set; }
        public string NUMRECIBO { get; set; }
        public DateTime? FECHA { get; set; }
        public string USUARIO { get; set; }
        public string MOTIVO { get; set; }
    }

    /// <summary>
    /// FECHA is a non-nullable DateTime, so an unset instance reads DateTime.MinValue. The two
    /// DIFERENCIA values are nullable.
    /// </summary>
    public class LisregularizacionDTO
    {
        public decimal CODINSTALACION { get; set; }
        public DateTime FECHA { get; set; }
        public decimal? DIFERENCIAIMPORTE { get; set; }
        public decimal? DIFERENCIACANTIDAD { get; set; }
        public string INSTALACION { get; set; }
        public decimal CODSESION { get; set; }
    }

    /// <summary>
    /// FECHA_EMISION, CODIGO and CODDEVOLUCION are non-nullable, while CODSESION is nullable here,
    /// unlike most classes in this namespace.
    /// </summary>
    public class LisremesacursosDTO
    {
        public DateTime FECHA_EMISION { get; set; }
        public decimal CODINSTALACION { get; set; }
        public decimal CODIGO { get; set; }
        public decimal CODDEVOLUCION { get; set; }
        public decimal? CODIGO_TITULAR { get; set; }
        public decimal? CODSESION { get; set; }
        public string NUMRECIBO { get; set; }
        public string DESCRIPCION { get; set; }
        public decimal? IMPORTE { get; set; }
    }

    /// <summary>
    /// The eight totals are nullable and independent; the class does not relate ALTAS, BAJAS and
    /// ABONADOS.
    /// </summary>
    public class LisresumencentrosDTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODSESION { get; set; }
        public decimal? ALTAS { get; set; }
        public decimal? BAJAS { get; set; }
        public decimal? ABONADOS { get; set; }
        public decimal? USUARIOS { get; set; }
        public decimal? CAJA { get; set; }
        public decimal? ROBLE { get; set; }
        public decimal? REMESA { get; set; }
        public decimal? DEVUELTOS { get; set; }
    }

    /// <summary>
    /// The three PORCENTAJE properties are strings while the amounts and counts are nullable
    /// decimals, so any arithmetic on a percentage needs parsing first.
    /// </summary>
    public class LisresumendevolucionesDTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODSESION { get; set; }
        public decimal? REMESA_RECIBOS { get; set; }
        public decimal? DEVOLUCIONES_IMPORTE { get; set; }
        public decimal? DEVOLUCIONES_RECIBOS { get; set; }
        public string PORCENTAJE_DEVOLUCIONES { get; set; }
        public decimal? RECUPERADOS_IMPORTE { get; set; }
        public decimal? RECUPERADOS_RECIBOS { get; set; }
        public string PORCENTAJE_RECUPERADOS { get; set; }
        public decimal? DEV_REC_IMPORTE { get; set; }
        public decimal? DEV_REC_RECIBOS { get; set; }
        public string PORCENTAJE_DEV_REC { get; set; }
        public decimal? REMESA_IMPORTE { get; set; }
    }

    /// <summary>
    /// ID is a non-nullable decimal, DNI a string, and CAJA a string rather than a number.
    /// </summary>
    public class LisretiradasDTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal ID { get; set; }
        public string DNI { get; set; }
        public string NOMBRE { get; set; }
        public string CONCEPTO { get; set; }
        public decimal? IMPORTE { get; set; }
        public DateTime? FECHAINICIO { get; set; }
        public DateTime? FECHADEVOLUCION { get; set; }
        public string CAJA { get; set; }
        public decimal CODSESION { get; set; }
        public string USUARIO { get; set; }
    }

    /// <summary>
    /// No CODINSTALACION or CODSESION here; CODUSUARIO is the only numeric field.
    /// </summary>
    public class ListadistribucionDTO
    {
        public decimal CODUSUARIO { get; set; }
        public string EMAIL { get; set; }
        public string LISTADO { get; set; }
    }

    /// <summary>
    /// CODIGO is a bool here, so it holds just two values, while CODIGO elsewhere in this namespace
    /// is a decimal or decimal?.
    /// </summary>
    public class ListadosmarketingDTO
    {
        public bool CODIGO { get; set; }
        public string DESCRIPCION { get; set; }
    }
}
