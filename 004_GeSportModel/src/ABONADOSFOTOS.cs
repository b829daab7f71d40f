/*
 * Carries one image as a raw byte array with its FILENAME and optional FILESIZE, tagged with the
 * same CODINSTALACION and CODIGO pair as ABONADOS.
 */
using System;

namespace GeSportModel
{
    public class ABONADOSFOTOS
    {
        public decimal CODINSTALACION { get; set; }
        public decimal CODIGO { get; set; }
        public string FILENAME { get; set; }
        public Nullable<decimal> FILESIZE { get; set; }
        public byte[] FOTO { get; set; }
        public string ENVIADO { get; set; }
    }
}
