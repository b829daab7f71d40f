/*
 * Maps a CODPOSTAL to its DESCRIPCION. The code is kept as text, so leading zeros are preserved.
 */
namespace GeSportModel
{
    public class CODIGOS_POSTALES
    {
        public string CODPOSTAL { get; set; }
        public string DESCRIPCION { get; set; }
    }
}
