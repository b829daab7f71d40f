/*
 * CODIGO and both bounds are bytes, holding 0 to 255. The bounds may be null and are not checked
 * against each other.
 */
namespace GeSportModel
{
    using System;
    
    public partial class EDADES
    {
        public byte CODIGO { get; set; }
        public Nullable<byte> EDAD_INICIAL { get; set; }
        public Nullable<byte> EDAD_FINAL { get; set; }
    }
}
