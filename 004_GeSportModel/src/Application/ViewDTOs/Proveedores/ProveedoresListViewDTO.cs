/*
 * Declares the same four members as ProveedoresViewDTO, in the nested Proveedores namespace.
 * ENVIADO and VISIBLE are nullable decimals.
 */
using System;

namespace GeSportModel.Application.ViewDTOs.Proveedores
{
    public class ProveedoresListViewDTO
    {
       
        public string NIF { get; set; }
        public string NOMBRE { get; set; }
        public Nullable<decimal> ENVIADO { get; set; }
        public Nullable<decimal> VISIBLE { get; set; }
    }
}
