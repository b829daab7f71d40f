/*
 * Carries four of CargosViewDTO's members. PORCENIVA reads 0 when unset, while PRECIO may be null.
 */
using System;

namespace GeSportModel.Application.ViewDTOs
{
    public class CargosListViewDTO
    {
        public decimal CODCARGO { get; set; }
        public string DESCRIPCION { get; set; }
        public Nullable<decimal> PRECIO { get; set; }
        public decimal PORCENIVA { get; set; }
    }
}
