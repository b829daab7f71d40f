/*
 * Bundles an AbonadosDTO with its Tipo_direccionesDTO and Tipo_documentosDTO as one joined result.
 */
namespace GeSportModel.Application.SQLResults.AARelacionadosDTO
{
    public class AbonadosDireccionesDocumentosDTO
    {
        public AbonadosDTO Abonados { get; set; }
        public Tipo_direccionesDTO Tipo_Direcciones { get; set; }
        public Tipo_documentosDTO Tipo_Documentos { get; set; }
    }
}
