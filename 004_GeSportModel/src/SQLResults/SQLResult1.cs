/*
 * Holds one query row: a CODCURSO, its DESCRIPCION and an Int32 Libres value. It lives in the
 * SQLResults namespace, not GeSportModel.
 */
namespace SQLResults
{
    public class SQLResult1
    {
        public decimal CODCURSO { get; set; }
        public string DESCRIPCION { get; set; }
        public System.Int32 Libres { get; set; }
    }
}
