namespace GalriTo
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// Coclass interface of the gift-card control. It carries _Gift's Guid, and CoClass
    /// names the class the runtime creates for "new Gift()".
    /// </summary>
    [ComImport, Guid("7ABA8397-D246-4970-86D9-B9B2CEAF2660"), CoClass(typeof(GiftClass))]
    public interface Gift : _Gift, __Gift_Event
    {
    }
}
