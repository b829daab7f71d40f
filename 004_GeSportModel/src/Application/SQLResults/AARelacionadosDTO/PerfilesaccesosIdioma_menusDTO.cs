/*
 * Pairs a PerfilesaccesosDTO with an Idioma_menusDTO as one combined result.
 */
namespace GeSportModel.Application.SQLResults.AARelacionadosDTO
{
    public class PerfilesaccesosIdioma_menusDTO
    {
        public PerfilesaccesosDTO PerfilesAccesos { get; set; }
        public Idioma_menusDTO Idioma_menus { get; set; }
    }
}
