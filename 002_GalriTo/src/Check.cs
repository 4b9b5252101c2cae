namespace GalriTo
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// Coclass interface of the check control. It carries _Check's Guid, and CoClass
    /// names the class the runtime creates for "new Check()".
    /// </summary>
    [ComImport, Guid("C21228E7-1CF7-4593-88C2-A414C74D65CC"), CoClass(typeof(CheckClass))]
    public interface Check : _Check, __Check_Event
    {
    }
}
