Imports System.Runtime.InteropServices

Module InpOut32_Declarations
    Public DrawerPrinterName As String
<DllImport("inpout32.dll", EntryPoint:="Inp32", ExactSpelling:=True, CharSet:=CharSet.Ansi, SetLastError:=True)> _
Public Function Inp(ByVal PortAddress As Short) As Short
End Function

Public Declare Ansi Sub Out Lib "inpout32.dll" Alias "Out32" (ByVal PortAddress As Short, ByVal Value As String)

End Module
