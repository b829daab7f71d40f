/*
 * Uses mixed-case property names. All eleven properties are strings except Telefono, a nullable
 * decimal, which drops leading zeros; for example, 0123 becomes 123.
 */
using System;
namespace GeSportModel.Application.SQLResults {
    public  class Usuarios_WebServiceDTO {
        public  string Usuario { get; set; }
        public  string Password { get; set; }
        public  string Manager { get; set; }
        public  string Puesto { get; set; }
        public  string Email { get; set; }
        public  string Instalacion { get; set; }
        public  string Direccion { get; set; }
        public  string Cpostal { get; set; }
        public  Nullable<decimal> Telefono { get; set; }
        public  string Tipo { get; set; }
        public  string UsuarioLaboral { get; set; }
    }
}
