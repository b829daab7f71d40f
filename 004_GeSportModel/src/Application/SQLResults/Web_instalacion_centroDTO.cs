/*
 * Holds a decimal ID and ID_TIPO_INSTALACION with PRECIO_SOCIOS, PRECIO_NO_SOCIOS,
 * PRECIO_ILUMINACION, MAX_RESERVAS_DIARIAS and MINUTOS_USO. All five are nullable, so an unset
 * price is null rather than 0.
 */
using System;
namespace GeSportModel.Application.SQLResults {
    public  class Web_instalacion_centroDTO {
        public  decimal ID { get; set; }
        public  decimal ID_TIPO_INSTALACION { get; set; }
        public  Nullable<decimal> PRECIO_SOCIOS { get; set; }
        public  Nullable<decimal> PRECIO_NO_SOCIOS { get; set; }
        public  Nullable<decimal> PRECIO_ILUMINACION { get; set; }
        public  Nullable<decimal> MAX_RESERVAS_DIARIAS { get; set; }
        public  Nullable<decimal> MINUTOS_USO { get; set; }
        public  decimal CODINSTALACION { get; set; }
    }
}
