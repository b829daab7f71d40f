/*
 * Holds a Byte CODIGO with nullable Byte EDAD_INICIAL and EDAD_FINAL, each limited to 0 to 255.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class EdadesDTO 
    {
        public Byte CODIGO { get; set; }

        public Byte? EDAD_INICIAL { get; set; }

        public Byte? EDAD_FINAL { get; set; }
    }
}
