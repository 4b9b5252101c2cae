namespace GalriTo
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// Coclass interface of the offline control. It carries _OffLine's Guid, and CoClass
    /// names the class the runtime creates for "new OffLine()".
    /// </summary>
    [ComImport, Guid("A09C6CE0-362C-43FD-9899-CC3CCB370746"), CoClass(typeof(OffLineClass))]
    public interface OffLine : _OffLine, __OffLine_Event
    {
    }
}
