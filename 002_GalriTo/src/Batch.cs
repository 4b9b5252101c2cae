namespace GalriTo
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// Coclass interface of the batch control. It carries _Batch's Guid, and CoClass
    /// names the class the runtime creates for "new Batch()".
    /// </summary>
    [ComImport, Guid("E3F84DA8-C6F5-4A9E-8C72-24F52C63732B"), CoClass(typeof(BatchClass))]
    public interface Batch : _Batch, __Batch_Event
    {
    }
}
