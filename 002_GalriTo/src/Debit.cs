namespace GalriTo
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// Coclass interface of the debit control. It carries _Debit's Guid, and CoClass
    /// names the class the runtime creates for "new Debit()".
    /// </summary>
    [ComImport, Guid("9E88A241-A2DE-4F47-80CE-590D0765F56A"), CoClass(typeof(DebitClass))]
    public interface Debit : _Debit, __Debit_Event
    {
    }
}
