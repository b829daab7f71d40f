/*
 * Lets the validation library obtain validators from a Unity container. On construction it scans
 * an assembly and maps each Validation<X> to the concrete validator class for X. Resolve later
 * asks the container for Validation<X> by item type.
 */
using QuabeRia;
using QuabeRia.GenericValidation;
using System;
using System.Linq;
using System.Reflection;
using System.Resources;
using Unity;

namespace GeSportModel.Application.Adapters
{
    public class UnityValidationFactory : IValidationFactory
    {
        public IUnityContainer Container { get; set; }

        public UnityValidationFactory(IUnityContainer container, Assembly assembly)
        {
            this.Container = container;
            LoadFromAssembly(assembly);
        }

        public void LoadFromAssembly(Assembly assembly)
        {
            var typesInAssembly = assembly.GetTypes();
            // Candidates implement an interface whose simple name matches IValidation and have a
            // generic base class. The base class's first type argument is taken as the validated
            // item type, so a class deriving from Validation<Foo> is registered under
            // Validation<Foo>.
            var validators = typesInAssembly.Where(p => p.GetInterface(typeof(IValidation).Name) != null
                                                        && p.BaseType.IsGenericType).Select(p => new
                                                        {
                                                            ItemType = p.BaseType.GetGenericArguments()[0],
                                                            ValidationType = p
                                                        }).ToList();

            validators.ForEach(p =>
            {
                var validationType = typeof(Validation<>).MakeGenericType(p.ItemType);
                Container.RegisterType(validationType, p.ValidationType);
            });
        }

        public IValidation Resolve<T>()
        {
            return Resolve(typeof(T));
        }

        public IValidation Resolve(Type itemType)
        {
            Type genericType = typeof(Validation<>).MakeGenericType(itemType);
            var resolved = (IValidation)Container.Resolve(genericType);
            return resolved;
        }

        public ResourceManager GetResourceManager<T>()
        {
            // T is ignored, so every type gets the same message resources.
            return ValidationResources.Messages.ResourceManager;
        }
    }
}
