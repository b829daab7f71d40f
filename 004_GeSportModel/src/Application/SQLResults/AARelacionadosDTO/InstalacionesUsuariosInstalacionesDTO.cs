/*
 * Holds an InstalacionesDTO, a UsuariosinstalacionesDTO and a UsuariosDTO together; the first two
 * properties use upper-case names.
 */
namespace GeSportModel.Application.SQLResults.AARelacionadosDTO
{
    public class InstalacionesUsuariosInstalacionesDTO
    {
        public InstalacionesDTO INSTALACIONES { get; set; }
        public UsuariosinstalacionesDTO USUARIOSINSTALACIONES { get; set; }
        public UsuariosDTO Usuario { get; set; }

    }
}
