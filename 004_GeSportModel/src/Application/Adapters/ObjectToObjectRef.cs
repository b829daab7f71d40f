/*
 * Copies the writable public property values of one object onto another by reflection, matching
 * properties by name.
 */
using System.Linq;

namespace GeSportModel.Application.Adapters
{
    public class ObjectToObjectRef<T>
    {
        public void MapToRef(T Objeto, ref T ObjetoRef)
        {
            var Src = Objeto.GetType().GetProperties().ToArray();

            foreach (var item in Src)
            {
                // Errors are swallowed per property, so a missing or indexed property on ObjetoRef
                // is simply skipped.
                try
                {
                    if (item.CanWrite)
                    {
                        object value = Objeto.GetType().GetProperty(item.Name).GetValue(Objeto);
                        ObjetoRef.GetType().GetProperty(item.Name).SetValue(ObjetoRef, value);
                    }
                }
                catch
                {
                }
            }
        }
    }
}
