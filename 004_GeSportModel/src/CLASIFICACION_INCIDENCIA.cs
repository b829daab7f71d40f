/*
 * Has the same shape as CAUSA_INCIDENCIA: a numeric CODCLASIFICACION with ES and PT strings.
 */
namespace GeSportModel
{
    public  class CLASIFICACION_INCIDENCIA
    {
        public decimal CODCLASIFICACION { get; set; }
        public string ES { get; set; }
        public string PT { get; set; }
    }
}
