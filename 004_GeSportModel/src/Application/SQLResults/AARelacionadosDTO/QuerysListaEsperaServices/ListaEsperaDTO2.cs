/*
 * Holds two plain holders with no logic. ListaEsperaDTO2 has non-nullable CODINSTALACION and
 * CODIGOESPERA plus a few text and number fields. ListaEsperaDTO3 carries a wider set of fields,
 * every one nullable or a string, and has no non-nullable key.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysListaEsperaServices
{
    public partial class ListaEsperaDTO2
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODIGOESPERA { get; set; }
        public string NOMBRE { get; set; }
        public string APELLIDOS { get; set; }
        public string DNI { get; set; }
        public string POBLACION { get; set; }
        /// <summary>
        /// TELEFONO1 is decimal?, so any formatting or leading zeros of a text value are lost.
        /// </summary>
        public decimal? TELEFONO1 { get; set; }
    }

    public partial class ListaEsperaDTO3
    {
        public DateTime? FECSOLICITUD { get; set; }
        public DateTime? FECHA_INSCRIPCION { get; set; }
        public string NOMBRE { get; set; }
        public string APELLIDOS { get; set; }
        public string SEXO { get; set; }
        public string DNI { get; set; }
        public string EMAIL { get; set; }
        public string DIRECCION { get; set; }
        public decimal? NUMERO { get; set; }
        public string RESTO_DIRECCION { get; set; }
        /// <summary>
        /// CODPOSTAL is decimal? here, so leading zeros are lost, while other classes hold
        /// CODPOSTAL as a string. Moving values between them needs formatting, for example padding
        /// 8001 back to "08001".
        /// </summary>
        public decimal? CODPOSTAL { get; set; }
        /// <summary>
        /// TELEFONO1 and TELEFONO2 are independent nullable decimals. Either can be null, and
        /// neither keeps text formatting.
        /// </summary>
        public decimal? TELEFONO1 { get; set; }
        public decimal? TELEFONO2 { get; set; }
        public string TITULAR { get; set; }
        public string IBAN { get; set; }
        public string NOMBRE_INSTALACION { get; set; }
        public DateTime? FECNACIM { get; set; }
        public string PUBLICIDAD { get; set; }
        public string TIPO_DIRECCION_ES { get; set; }
        public string TIPO_DIRECCION_PT { get; set; }
    }
}
