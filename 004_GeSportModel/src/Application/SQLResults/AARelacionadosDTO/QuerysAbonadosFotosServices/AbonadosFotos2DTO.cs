/*
 * Carries one photo-file record: required decimal CODINSTALACION and CODIGO, FILENAME text, an
 * optional FILESIZE, and FOTO and ENVIADO as text.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysAbonadosFotosServices
{
    public class AbonadosFotos2DTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODIGO { get; set; }
        public string FILENAME { get; set; }
        public Nullable<decimal> FILESIZE { get; set; }
        public string FOTO { get; set; }
        public string ENVIADO { get; set; }
    }
}
