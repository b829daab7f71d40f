/*
 * Holds two plain holders with matching field names that differ in type and nullability. FECALTA
 * is nullable in MovtosCuotas1CuotasDTO but not in MovtosCuotas1CuotasMotivosBajaDTO. MOTIVO is
 * decimal? in the first class but a string in the second.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysMovtosCuotas1Services
{
    public partial class MovtosCuotas1CuotasDTO
    { 
        public DateTime? FECALTA { get; set; }
        public DateTime? FECBAJA { get; set; }
        public string DESCRIPCION { get; set; }
        public string MOVIMIENTO { get; set; }
        public string DESCRIP_PT { get; set; }
        public string DESCRIP { get; set; }
        public decimal? MOTIVO { get; set; }
        /// <summary>
        /// CODCUOTA is non-nullable, so it reads 0 when never set.
        /// </summary>
        public decimal CODCUOTA { get; set; }
    }

    public partial class MovtosCuotas1CuotasMotivosBajaDTO
    {
        /// <summary>
        /// FECALTA is non-nullable here, so an unset value reads DateTime.MinValue instead of null.
        /// </summary>
        public DateTime FECALTA { get; set; }
        public DateTime? FECBAJA { get; set; }
        public string DESCRIPCION { get; set; }
        public string MOVIMIENTO { get; set; }
        public string DESCRIP_PT { get; set; }
        public string DESCRIP { get; set; }

        /// <summary>
        /// MOTIVO is a string here, so copying from the decimal? MOTIVO of the other class needs a
        /// conversion.
        /// </summary>
        public string MOTIVO { get; set; }
        public decimal CODCUOTA { get; set; }
    }
}
