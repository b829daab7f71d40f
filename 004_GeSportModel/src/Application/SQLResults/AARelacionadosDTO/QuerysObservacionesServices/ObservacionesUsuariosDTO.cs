/*
 * Row pairing OBSERVACIONES text with a nullable FECHA and the CODUSUARIO and USUARIO values from
 * the same record.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysObservacionesServices
{
    public class ObservacionesUsuariosDTO
    {
        public Nullable<System.DateTime> FECHA { get; set; }
        public string OBSERVACIONES { get; set; }
        public Nullable<decimal> CODUSUARIO { get; set; }
        public string USUARIO { get; set; }
    }
}
