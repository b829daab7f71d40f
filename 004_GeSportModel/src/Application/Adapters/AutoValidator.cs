/*
 * Validates objects of type T through a validation manager resolved from a Unity container that
 * each instance builds and configures in its own constructor. The registered validation factory
 * receives this container and the executing assembly, so the validators used come from types found
 * in this assembly. Registration has to finish before the Resolve call, which is why Configure
 * runs first.
 */
using QuabeRia.GenericValidation;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using Unity;

namespace GeSportModel.Application.Adapters
{
    public class AutoValidator<T> where T : new()
    {

        private UnityContainer container;
        private IValidationManager validation;

        public AutoValidator()
        {
            container = new UnityContainer();
            Configure(container);

            validation = container.Resolve<IValidationManager>();
        }

        private void Configure(IUnityContainer container)
        {
            container.RegisterType<IValidationManager, ValidationManager>().RegisterType<IValidationFactory, UnityValidationFactory>
                (new Unity.Injection.InjectionConstructor(container, Assembly.GetExecutingAssembly()));
        }

        public ValidationResult Validate(T Objeto, string param1 = "", string param2 = "", string param3 = "", string param4 = "")
        {
            // Blank arguments are dropped and the rest are packed in order, so Validate(x, "A",
            // "", "C") passes ["A", "C"] and "C" moves into the second slot.
            var parametros = new List<string>();
            if (param1 != "")
                parametros.Add(param1);
            if (param2 != "")
                parametros.Add(param2);
            if (param3 != "")
                parametros.Add(param3);
            if (param4 != "")
                parametros.Add(param4);

            return validation.Validate(Objeto, parametros.ToArray());
        }

    }
}
