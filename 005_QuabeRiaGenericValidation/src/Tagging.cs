namespace QuabeRia.GenericValidation
{
    /// <summary>
    /// Clasificar las reglas de validación: Always (se evalúa siempre), OnInsert y OnUpdate.
    /// </summary>
    public static class Tagging
    {
        internal const string AlwaysTag = "Always";

        public static IValidator<T> Always<T>(IValidator<T> rule) where T : class
        {
            return rule.Tag(AlwaysTag);
        }

        public static IValidator<T> OnInsert<T>(IValidator<T> rule) where T : class
        {
            return rule.Tag("OnInsert");
        }

        public static IValidator<T> OnUpdate<T>(IValidator<T> rule) where T : class
        {
            return rule.Tag("OnUpdate");
        }
    }
}
