/*
 * Maps a required decimal CODPROVINCIA to a PROVINCIA name string, with no other members.
 */
namespace GeSportModel
{
    public class PROVINCIAS
    {
        public decimal CODPROVINCIA { get; set; }
        public string PROVINCIA { get; set; }
    }
}
