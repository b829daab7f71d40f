/*
 * Wraps one integer, ErrorAcceso, so it can be passed as an object.
 */
namespace GeSportModel.ControlAccesos
{
    public class ErrorAccesoDTO
    {


        public int ErrorAcceso { get; set; }
    }


}
