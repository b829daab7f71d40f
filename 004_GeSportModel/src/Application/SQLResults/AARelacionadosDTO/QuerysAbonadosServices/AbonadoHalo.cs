/*
 * Carries one user profile in camelCase properties, mixing text fields with numeric ids and
 * measurements.
 */
namespace GeSportModel.Application.SQLResults.AARelacionadosDTO.QuerysAbonadosServices
{
    public class AbonadoHalo
    {
        /// <summary>
        /// Only userId is nullable, so an unset id reads as null, while weight, height and
        /// facilityId are plain longs and read as 0 when nothing sets them.
        /// </summary>
        public long? userId { get; set; }
        public string emailAddress { get; set; }
        public string xid { get; set; }
        public string dob { get; set; }
        public long weight { get; set; }
        public string weightUnit { get; set; }
        public long height { get; set; }
        public string heightUnit { get; set; }
        public string firstName { get; set; }
        public string lastName { get; set; }
        public string gender { get; set; }
        public string password { get; set; }
        public string preferredLanguageCode { get; set; }
        public string preferredUnit { get; set; }
        public string rfId { get; set; }
        public long facilityId { get; set; }
    }
}
