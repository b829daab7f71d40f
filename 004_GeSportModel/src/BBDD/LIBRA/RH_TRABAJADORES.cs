/*
 * Entity for one RH_TRABAJADORES row, read and written through the LibraEntities set of that name.
 * Each property maps to a column through the external model, not through attributes or code here.
 * Strings may be null, and the Nullable properties mark the other columns that may be empty, so
 * readers must check HasValue before using them.
 */
namespace GeSportModel.BBDD.LIBRA
{
    using System;
    
    public class RH_TRABAJADORES
    {
        public string EMPRESA { get; set; }
        public string SUBEMPRESA { get; set; }
        public string CODIGO_TRABAJADOR { get; set; }
        public string NUMERO_SS { get; set; }
        public string TIPO_ID_PERSONA { get; set; }
        public string DNI { get; set; }
        public string NOMBRE { get; set; }
        public string PRIMER_APELLIDO { get; set; }
        public string SEGUNDO_APELLIDO { get; set; }
        public string NOMBRE_ABREVIADO { get; set; }
        public string CALLE_PLAZA_AVDA { get; set; }
        public string DIRECCION { get; set; }
        public string NUMERO { get; set; }
        public string PISO { get; set; }
        public string PUERTA { get; set; }
        public string MUNICIPIO { get; set; }
        public string LOCALIDAD { get; set; }
        public string CODIGO_POSTAL { get; set; }
        public string PROVINCIA { get; set; }
        public string ESTADO { get; set; }
        public string NACIONALIDAD { get; set; }
        public Nullable<System.DateTime> FECHA_NACIMIENTO { get; set; }
        public string LUGAR_NACIMIENTO { get; set; }
        public string ESTADO_NACIM { get; set; }
        public string PROVINCIA_NACIM { get; set; }
        public string TELEFONO1 { get; set; }
        public string TELEFONO2 { get; set; }
        public string MOVIL_PERSONAL { get; set; }
        public string MOVIL_EMPRESA { get; set; }
        public string E_MAIL { get; set; }
        public string CARNET_CONDUCIR { get; set; }
        public string VEHICULO { get; set; }
        public string SILICOTICO { get; set; }
        /// <summary>
        /// A byte holds only 0 to 255, so no larger level can be stored, and the same limit applies
        /// to COPIAS_NOMINA.
        /// </summary>
        public Nullable<byte> NIVEL_SILICOTICO { get; set; }
        public string FORMA_COBRO { get; set; }
        public string BANCO_EMPRESA { get; set; }
        /// <summary>
        /// The bank, branch and account numbers are decimals, so leading zeros are lost. A branch
        /// entered as 0012 reads back as 12 and has to be zero-padded to rebuild the original text.
        /// </summary>
        public Nullable<decimal> BANCO_TRAB { get; set; }
        public Nullable<decimal> SUCURSAL_TRAB { get; set; }
        public Nullable<decimal> CUENTA_TRAB { get; set; }
        public Nullable<int> DIGITOS_TRAB { get; set; }
        public string SUFIJO_CONTABLE { get; set; }
        public string DIVISA_COBRO { get; set; }
        public string TIPO_CAMBIO { get; set; }
        public Nullable<decimal> IMPORTE_MINIMO { get; set; }
        public Nullable<decimal> IMPORTE_MAXIMO { get; set; }
        public Nullable<System.DateTime> FECHA_CAMBIO { get; set; }
        public string VALE_CARBON { get; set; }
        public string SINDICATO { get; set; }
        public string MONTEPIO { get; set; }
        public Nullable<decimal> COEFICIENTE_REDAD { get; set; }
        /// <summary>
        /// NOMBRE_COMPLETO is stored on its own and is not built from NOMBRE and the two APELLIDO
        /// fields, so it can drift from them if only those are updated.
        /// </summary>
        public string NOMBRE_COMPLETO { get; set; }
        public Nullable<byte> COPIAS_NOMINA { get; set; }
        public string CODIGO_ARTICULO { get; set; }
        public string SEXO { get; set; }
        public string CODIGO_MUNICIPIO { get; set; }
        public string LIBRA_EMPRESA { get; set; }
        public string LIBRA_CLIENTE { get; set; }
        public string SUFIJO_CONTABLE1 { get; set; }
        public string SUFIJO_CONTABLE2 { get; set; }
        public string CLAVE_ID01 { get; set; }
        public string CLAVE_ID02 { get; set; }
        /// <summary>
        /// Five numeric and five text RESERVADO columns are mapped as they stand, and nothing in
        /// this code gives them a meaning.
        /// </summary>
        public Nullable<decimal> RESERVADO_NUMBER_1 { get; set; }
        public Nullable<decimal> RESERVADO_NUMBER_2 { get; set; }
        public Nullable<decimal> RESERVADO_NUMBER_3 { get; set; }
        public Nullable<decimal> RESERVADO_NUMBER_4 { get; set; }
        public Nullable<decimal> RESERVADO_NUMBER_5 { get; set; }
        public string RESERVADO_ALFA_1 { get; set; }
        public string RESERVADO_ALFA_2 { get; set; }
        public string RESERVADO_ALFA_3 { get; set; }
        public string RESERVADO_ALFA_4 { get; set; }
        public string RESERVADO_ALFA_5 { get; set; }
        public string DIRECCION_INTERIOR { get; set; }
        /// <summary>
        /// IBAN_TRAB is text, unlike the numeric bank fields above, so it keeps any leading zeros.
        /// </summary>
        public string IBAN_TRAB { get; set; }
        public string SWIFT_TRAB { get; set; }
        public string TIPO_SALARIO { get; set; }
        public string TIPO_SEMANA { get; set; }
        public string EFISCAL_RETENEDORA { get; set; }
        public string DNI_EXTENSION { get; set; }
    }
}
