/*
 * Holds one row ordered by POS under a non-null ID. CODIGO, FECHANACIMIENTO and CODCUOTA are
 * strings here, so they need parsing before they can go into the numeric or date properties of
 * ABONADOS.
 */
using System;

namespace GeSportModel
{
    public  class CAPTURA_DATOS_MIEMBROS
    {
        public decimal ID { get; set; }
        public decimal POS { get; set; }
        public string NOMBRE { get; set; }
        public string APELLIDOS { get; set; }
        public string DNI { get; set; }
        public string CODIGO { get; set; }
        public string FECHANACIMIENTO { get; set; }
        public string SEXO { get; set; }
        public string CODCUOTA { get; set; }
        public Nullable<System.DateTime> FECHA_CANCELACION { get; set; }
        public Nullable<decimal> CODINSTALACION { get; set; }
    }

}
