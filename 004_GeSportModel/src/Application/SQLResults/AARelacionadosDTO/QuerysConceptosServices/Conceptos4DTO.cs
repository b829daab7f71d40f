/*
 * Carries a record in which every numeric property, CODCONCEPTO, CODEMPRESA, CANTIDAD and
 * PRECIOCOMPRA, is nullable, alongside DESCRIPCION, NOMBRE and CODLIBRA text.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysConceptosServices
{
    public class Conceptos4DTO
    {
        public Nullable<decimal> CODCONCEPTO { get; set; }
        public string DESCRIPCION { get; set; }
        public Nullable<decimal> CODEMPRESA { get; set; }
        public string NOMBRE { get; set; }
        public Nullable<decimal> CANTIDAD { get; set; }
        public Nullable<decimal> PRECIOCOMPRA { get; set; }
        public string CODLIBRA { get; set; }
    }
}
