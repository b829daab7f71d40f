/*
 * Groups several plain holders with no logic, each a flat set of public properties. They share
 * field names such as CODEMPRESA, NOMBRE, ULTTICKET and TELEFONO1, but not always the same types,
 * so values moved between them may need conversion and null checks.
 */
namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysEmpresasServices
{
    public partial class CodEmpUltTickDTO
    {
        public decimal? CODEMPRESA { get; set; }
        public decimal? ULTTICKETCOMPRA { get; set; }
    }

    public partial class EmpresasCodNombreDTO
    {
        /// <summary>
        /// CODEMPRESA is int here but decimal? in CodEmpUltTickDTO. Copying from that class
        /// therefore needs a cast, plus a decision on what a null becomes.
        /// </summary>
        public int CODEMPRESA { get; set; }
        public string NOMBRE { get; set; }
    }

    public partial class EmpresasProvincias1DTO
    {
        public string NOMBRE { get; set; }
        public string NIF { get; set; }
        public string DIRECCION { get; set; }
        public string POBLACION { get; set; }
        public string CODPOSTAL { get; set; }
        public string PROVINCIA { get; set; }
        public decimal? TELEFONO1 { get; set; }
        public decimal? ULTTICKET { get; set; }
        /// <summary>
        /// This property name contains Ñ, while the similar field in EmpresasProvincias2DTO is
        /// named ANO. Name-based mapping must use each spelling exactly as written.
        /// </summary>
        public decimal? AÑO { get; set; }
    }

    public partial class EmpresasProvincias2DTO
    {
        public string NOMBRE { get; set; }
        public string NIF { get; set; }
        public string DIRECCION { get; set; }
        public string POBLACION { get; set; }
        public string CODPOSTAL { get; set; }
        public string PROVINCIA { get; set; }
        public decimal? TELEFONO1 { get; set; }
        public decimal? CPTORECIBOSDV { get; set; }
        public decimal? CPTOBAJASIMPAGO { get; set; }
        public decimal? ANO { get; set; }
        public decimal? CPTOCOMISION { get; set; }
    }

    public partial class EmpresasUltDTO
    {
        public decimal? ULTRECIBO { get; set; }
        public decimal? ULTTICKET { get; set; }
        public decimal? ULTTICKETCOMPRA { get; set; }
        public decimal? BANCOTPV { get; set; }
        public decimal? ULTDEVOLUCION { get; set; }
    }

    public partial class IvaAbonosDTO
    {
        /// <summary>
        /// IVAABONOS is non-nullable, so a missing value cannot be told apart from 0.
        /// </summary>
        public decimal IVAABONOS { get; set; }
    }

    public partial class PorcenIvaDTO
    {
        /// <summary>
        /// All three percentages are non-nullable decimals that default to 0, unlike the nullable
        /// fields of the other classes in this namespace.
        /// </summary>
        public decimal PORCENIVA1 { get; set; }
        public decimal PORCENIVA2 { get; set; }
        public decimal PORCENIVA3 { get; set; }
    }

    public partial class SerieUltfacturaDTO
    {
        public string SERIE { get; set; }
        /// <summary>
        /// ULTFACTURA is nullable while SERIE is a string, so either one can be absent
        /// independently of the other.
        /// </summary>
        public decimal? ULTFACTURA { get; set; }
    }

}
