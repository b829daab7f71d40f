/*
 * Get/set record; ENVIADO is a nullable long here, where other records hold ENVIADO as a nullable
 * decimal.
 */
namespace GeSportModel.Application.SQLResults {
    using System;
    
    public class ProveedoresDTO
    {
        public string NIF { get; set; }
        public string NOMBRE { get; set; }
        public Nullable<long> ENVIADO { get; set; }
        public Nullable<decimal> VISIBLE { get; set; }
        public string DIRECCION { get; set; }
        public string CODPOSTAL { get; set; }
        public string PAIS { get; set; }
    }
}
