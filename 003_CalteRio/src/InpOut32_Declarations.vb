Imports System.Runtime.InteropServices

Module InpOut32_Declarations
    Public DrawerPrinterName As String
<DllImport("inpout32.dll", EntryPoint:="Inp32", ExactSpelling:=True, CharSet:=CharSet.Ansi, SetLastError:=True)> _
Public Function Inp(ByVal PortAddress As Short) As Short
End Function

Private Declare Ansi Sub Out32 Lib "inpout32.dll" Alias "Out32" (ByVal PortAddress As Short, ByVal Value As Short)

' Out32 writes one byte to the port, so the characters of the text go out one by one.
Public Sub Out(ByVal PortAddress As Short, ByVal Value As String)
    For Each c As Char In Value
        Out32(PortAddress, AscW(c))
    Next
End Sub

End Module
