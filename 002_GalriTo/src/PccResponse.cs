namespace GalriTo
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// Coclass interface of the response control. It carries _PccResponse's Guid, and CoClass
    /// names the class the runtime creates for "new PccResponse()".
    /// </summary>
    [ComImport, Guid("6C5908FF-27F3-49E6-8D3B-C59E6A29EEEE"), CoClass(typeof(PccResponseClass))]
    public interface PccResponse : _PccResponse
    {
    }
}
