/*
 * A decimal MOTIVO with DESCRIPCION and DESCRIPCION_PT texts. VISIBLE is a string here, unlike the
 * decimal or bool VISIBLE members in the neighbouring classes.
 */
namespace GeSportModel
{
    public class MOTIVOS_BAJAS
    {
        public decimal MOTIVO { get; set; }
        public string DESCRIPCION { get; set; }
        public string DESCRIPCION_PT { get; set; }
        public string VISIBLE { get; set; }
    }
}
