/*
 * Holds two non-nullable DateTime values, ULTFECHAARQUEO and ULTHORAARQUEO, which take the default
 * DateTime when unset rather than null.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysCajaServices
{
    public class UltFechasDTO
    {
        public System.DateTime ULTFECHAARQUEO { get; set; }
        public System.DateTime ULTHORAARQUEO { get; set; }
    }
}
