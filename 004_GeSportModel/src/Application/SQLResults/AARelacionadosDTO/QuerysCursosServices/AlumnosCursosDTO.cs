/*
 * Holds two plain data holders with no logic. AlumnosCursosDTO carries per-person fields alongside
 * CODCURSO and CODIGO, and CursoDTO2 carries CODCURSO with its CURSO text and a date range. Both
 * declare CODCURSO as a string.
 */
using System;

namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysCursosServices
{
    public partial class AlumnosCursosDTO
    {
        public decimal? CODiNSTALACION { get; set; }
        public string CODCURSO { get; set; }
        public string NOMBRE { get; set; }
        public string APELLIDOS { get; set; }
        public DateTime? FECNACIM { get; set; }
        public decimal? CODIGO { get; set; }
        public string DIRECCION { get; set; }
        public string CODPOSTAL { get; set; }
        public string POBLACION { get; set; }
        /// <summary>
        /// TELEFONO1 and IMPORTE are decimal?, so any text formatting of the phone value, such as
        /// leading zeros or separators, is not kept.
        /// </summary>
        public decimal? TELEFONO1 { get; set; }
        public decimal? IMPORTE { get; set; }
    }

    public partial class CursoDTO2
    {
        public string CODCURSO { get; set; }
        public string CURSO { get; set; }
        /// <summary>
        /// FECINICIO and FECFIN are each nullable, so code reading the range must handle either end
        /// being missing on its own.
        /// </summary>
        public DateTime? FECINICIO { get; set; }
        public DateTime? FECFIN { get; set; }
    }
}
