/*
 * Carries only a DNI string, with none of the other worker data.
 */
namespace GeSportModel.BBDD.LIBRA
{
    public class RH_TrabajadoresDNIDTO
    {
        public string DNI { get; set; }
    }
}
