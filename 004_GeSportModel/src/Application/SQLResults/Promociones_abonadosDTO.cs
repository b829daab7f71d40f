/*
 * Get/set record that uses int and long where the sibling records use decimal.
 */
namespace GeSportModel.Application.SQLResults {
    using System;
    
    public class Promociones_abonadosDTO
    {
        /// <summary>
        /// Assigning a decimal here needs an explicit cast, which truncates fractions and throws
        /// OverflowException beyond int's 2,147,483,647.
        /// </summary>
        public int CODINSTALACION { get; set; }
        public long CODIGO { get; set; }
        public int ID_PROMOCION { get; set; }
        public System.DateTime FECHA { get; set; }
        public string DOCUMENTO { get; set; }
        public Nullable<long> CODAMIGO { get; set; }
        public Nullable<int> ID_PROMOCION_AMIGO { get; set; }
        public Nullable<int> CODINSTALACION_AMIGO { get; set; }
        public string TIPO { get; set; }
        public int CODUSUARIO { get; set; }
    }
}
