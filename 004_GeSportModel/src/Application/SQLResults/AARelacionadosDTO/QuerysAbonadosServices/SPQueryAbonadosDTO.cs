/*
 * Holds eight result-row classes with no behaviour; they differ mainly in how they type dates and
 * numbers, for example GetLisAbonadosActuales keeps dates as strings while GetListUBU uses
 * DateTime?.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysAbonadosServices
{
    /// <summary>
    /// FECNACIM, FECALTA and FECBAJA are strings here, so their format is whatever the source
    /// supplies and parsing is left to callers.
    /// </summary>
    public class GetLisAbonadosActuales
    {
        public int? CODIGO { get; set; }
        public string APELLIDOS { get; set; }
        public string NOMBRE { get; set; }
        public string SEXO { get; set; }
        public long? TELEFONO1 { get; set; }
        public long? TELEFONO2 { get; set; }
        public string EMAIL { get; set; }
        public string CUOTA { get; set; }
        public string FECNACIM { get; set; }
        public string FECALTA { get; set; }
        public string FECBAJA { get; set; }
        public string CURSILLISTA { get; set; }
        public string PUBLICIDAD { get; set; }
    }

    /// <summary>
    /// CANTIDAD and ORDEN are non-nullable, so unset values read 0, and FECINI and FECFIN are held
    /// as text.
    /// </summary>
    public class GetLisAnalisisBajas
    {
        public string INDICADOR { get; set; }
        public long CANTIDAD { get; set; }
        public int ORDEN { get; set; }
        public string INSTALACION { get; set; }
        public string FECINI { get; set; }
        public string FECFIN { get; set; }
    }

    /// <summary>
    /// Wraps a single NUMTARJETA string for each row.
    /// </summary>
    public class GetListAbonadosCodInstCod
    {
        public string NUMTARJETA { get; set; }
    }

    /// <summary>
    /// Wraps a single non-nullable int Familiares for each row, which reads 0 when unset.
    /// </summary>
    public class GetListAbonadosCodInstCodRel
    {
        public int Familiares { get; set; }
    }

    /// <summary>
    /// Codigo and Apellidos use Pascal casing, unlike the upper-case names elsewhere in this file.
    /// </summary>
    public class GetListCodApell
    {
        public decimal Codigo { get; set; }
        public string Apellidos { get; set; }
    }

    /// <summary>
    /// Mixes upper-case and lower-case property names; importe is int? while IMP_DESCUENTO is
    /// decimal?, so only the latter can hold fractional amounts.
    /// </summary>
    public class GetListUBU
    {
        public int? CODIGO { get; set; }
        public string NOMBRE { get; set; }
        public string APELLIDOS { get; set; }
        public DateTime? FECALTARECIBOS { get; set; }
        public decimal? IMP_DESCUENTO { get; set; }
        public string VALIDADO { get; set; }
        public DateTime? fecha_observacion { get; set; }
        public string observaciones { get; set; }
        public string cuota { get; set; }
        public int? importe { get; set; }
        public DateTime? Fecha { get; set; }
    }

    /// <summary>
    /// Total is a non-nullable int while Hombres and Mujeres are nullable, so nothing here requires
    /// Total to equal their sum, and Porcentaje is double? rather than decimal.
    /// </summary>
    public class GetLisUsuariosEdadSexo
    {
        public string TRAMO { get; set; }
        public string SEXO { get; set; }
        public string INSTALACION { get; set; }
        public int Total { get; set; }
        public int? Hombres { get; set; }
        public int? Mujeres { get; set; }
        public double? Porcentaje { get; set; }
    }

    /// <summary>
    /// CANTIDAD is a non-nullable decimal here, unlike the long CANTIDAD in GetLisAnalisisBajas.
    /// </summary>
    public class LisAbonadosPorCpDTO
    {
        public string CODPOSTAL { get; set; }
        public decimal CANTIDAD { get; set; }
    }
}
