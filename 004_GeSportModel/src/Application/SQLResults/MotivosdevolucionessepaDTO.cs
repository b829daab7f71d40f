/*
 * Same members as MotivosdevolucionesDTO, except that CODDEVOLUCION and MOSTRAR may be null, so
 * copying across needs a default for null.
 */
namespace GeSportModel.Application.SQLResults {
    using System;
    
    public class MotivosdevolucionessepaDTO
    {
        public Nullable<decimal> CODDEVOLUCION { get; set; }
        public string MOTIVODEVOLUCION { get; set; }
        public Nullable<decimal> MOSTRAR { get; set; }
        public string CODDEVOLUCIONSEPA { get; set; }
    }
}
