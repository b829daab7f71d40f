/*
 * Partial class of the string fields Manager, Puesto, Email, Instalacion, Direccion and Cpostal
 * plus a nullable decimal Telefono, with no logic.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO
{
    public partial class usuarios_webservice2DTO
    {
        public string Manager { get; set; }
        public string Puesto { get; set; }
 
        public string Email { get; set; }
        public string Instalacion { get; set; }
        public string Direccion { get; set; }
        public string Cpostal { get; set; }
    
        public Nullable<decimal> Telefono { get; set; }
    }
}
