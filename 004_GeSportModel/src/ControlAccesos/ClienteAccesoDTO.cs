/*
 * Holds a client's code, card, stored HUELLA text and last access time. ULTIMOACCESO can't be
 * null, so an unset value reads as DateTime.MinValue.
 */
using System;

namespace GeSportModel.ControlAccesos
{
    public class ClienteAccesoDTO
    {
        public long CODIGO { get; set; }
        public String CODTARJETA { get; set; }
        public DateTime ULTIMOACCESO { get; set; }
        public string HUELLA { get; set; }
    }
}
