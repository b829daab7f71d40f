/*
 * C# forbids a member named like its enclosing class, so the text code is held in CODESTETICA1,
 * beside DESCRIPCION and an optional IMPORTE.
 */
using System;

namespace GeSportModel
{
    public class CODESTETICA
    {
        public string CODESTETICA1 { get; set; }
        public string DESCRIPCION { get; set; }
        public Nullable<decimal> IMPORTE { get; set; }
    }
}
