/*
 * Holds two decimal codes, a file name, a nullable size and a FOTO byte array, which stays null
 * until set.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class AbonadosfotosDTO
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODIGO { get; set; }
        public string FILENAME { get; set; }
        public Nullable<decimal> FILESIZE { get; set; }
        public byte[] FOTO { get; set; }
        public string ENVIADO { get; set; }
    }
}
