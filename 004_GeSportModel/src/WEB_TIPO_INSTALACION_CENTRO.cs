namespace GeSportModel
{
    public partial class WEB_TIPO_INSTALACION_CENTRO
    {
        /// <summary>
        /// Plain row pairing a decimal ID with a DESCRIPCION string.
        /// </summary>
        public decimal ID { get; set; }
        public string DESCRIPCION { get; set; }
    }
}
