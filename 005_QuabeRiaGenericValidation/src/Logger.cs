using System;
using System.IO;

namespace QuabeRia
{
    /// <summary>
    /// Registro de errores en un fichero de log junto a la aplicación.
    /// </summary>
    public static class Logger
    {
        /// <summary>
        /// Añadir un mensaje, con la fecha y hora, al fichero de log.
        /// </summary>
        /// <param name="mensaje">Texto a registrar</param>
        /// <param name="sobrescribir">TRUE para empezar el fichero de nuevo, FALSE para añadir al final</param>
        public static void GrabarLog(string mensaje, bool sobrescribir)
        {
            var fichero = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "QuabeRia.log");
            using (var log = new StreamWriter(fichero, !sobrescribir))
                log.WriteLine(DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss") + " " + mensaje);
        }
    }
}
