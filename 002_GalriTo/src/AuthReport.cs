namespace GalriTo
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// Coclass interface of the report control. It carries _AuthReport's Guid, and CoClass
    /// names the class the runtime creates for "new AuthReport()".
    /// </summary>
    [ComImport, Guid("F39026B3-2C6F-4925-851F-06B0C7C9AD58"), CoClass(typeof(AuthReportClass))]
    public interface AuthReport : _AuthReport, __AuthReport_Event
    {
    }
}
