/*
 * Holds one row of nullable decimal counts, keyed by the four non-nullable decimals shared with
 * other LIS classes, with no logic.
 */
namespace GeSportModel
{
    using System;
    
    public partial class LISBAJAS
    {
        public decimal CODINSTALACION { get; set; }
        public decimal NUMERO { get; set; }
        public decimal CODSESION { get; set; }
        public decimal CODUSUARIO { get; set; }
        public Nullable<decimal> HOMBRES { get; set; }
        public Nullable<decimal> MUJERES { get; set; }
        /// <summary>
        /// HASTA16 through MAS64 are five separate nullable values, and nothing checks that they
        /// add up to HOMBRES plus MUJERES.
        /// </summary>
        public Nullable<decimal> HASTA16 { get; set; }
        public Nullable<decimal> DE17A32 { get; set; }
        public Nullable<decimal> DE33A48 { get; set; }
        public Nullable<decimal> DE49A64 { get; set; }
        public Nullable<decimal> MAS64 { get; set; }
        /// <summary>
        /// MES1 to MES9 are nine numbered counters, and there is no MES10 or later.
        /// </summary>
        public Nullable<decimal> MES1 { get; set; }
        public Nullable<decimal> MES2 { get; set; }
        public Nullable<decimal> MES3 { get; set; }
        public Nullable<decimal> MES4 { get; set; }
        public Nullable<decimal> MES5 { get; set; }
        public Nullable<decimal> MES6 { get; set; }
        public Nullable<decimal> MES7 { get; set; }
        public Nullable<decimal> MES8 { get; set; }
        public Nullable<decimal> MES9 { get; set; }
        /// <summary>
        /// ABMESANTERIOR, ALTAS, BAJAS, TOTALNETO and ABMES are stored as given, so TOTALNETO is
        /// not worked out from ALTAS and BAJAS here.
        /// </summary>
        public Nullable<decimal> ABMESANTERIOR { get; set; }
        public Nullable<decimal> ALTAS { get; set; }
        public Nullable<decimal> BAJAS { get; set; }
        public Nullable<decimal> TOTALNETO { get; set; }
        public Nullable<decimal> ABMES { get; set; }
    }
}
