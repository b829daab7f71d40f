/*
 * Row of the text fields NOMBRE, NIF, DIRECCION, POBLACION, CODPOSTAL and PROVINCIA, plus a
 * nullable decimal TELEFONO1, with no logic.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysProvinciasServices
{
    public class ProvinciasEmpresasDTO
    {
        public string NOMBRE { get; set; }
	    public string NIF { get; set; }
	    public string DIRECCION { get; set; }
	    public string POBLACION { get; set; }
	    public string CODPOSTAL { get; set; }
	    public string PROVINCIA { get; set; }
	    public Nullable<decimal> TELEFONO1 { get; set; }
    }
}
