/*
 * Declares an internal class with no members, usable only within its own assembly.
 */
namespace GeSportModel.Application.SQLResults {
    internal class Usuarios_ConfigDTO
    {
    }
}
