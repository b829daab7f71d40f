/*
 * Partial class that puts course movement fields and the course DESCRIPCION into one flat row,
 * without nested objects.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysMovtosCursosServices
{
    public partial class MovtoscursosCursosDTO
    {
        public string CODCURSO { get; set; }
        public Nullable<decimal> IMPORTE { get; set; }
        public decimal COBRADO { get; set; }
        public Nullable<System.DateTime> FECHAINSCRIP { get; set; }
        public Nullable<System.DateTime> FECHACOBRO { get; set; }
        public string TICKET { get; set; }
        public decimal CODIGO { get; set; }
        public string TIPO { get; set; }
        public string DESCRIPCION { get; set; }

        /// <summary>
        /// Non-nullable decimal, so it reads 0 when a row never assigns it.
        /// </summary>
        public decimal RENOVACION_AUTOMATICA { get; set; }
    }
}
