Imports System.Data.OleDb
Imports System.IO
Imports System.Drawing.Printing
Imports System.Text.RegularExpressions

''' <summary>
''' Values and helpers shared by every form: the database connection, the settings of this store
''' and this computer, and the receipt printing helpers.
''' </summary>
Public Module [Global]
    'Data access
    Public con As String
    Public OleDBCon As OleDbConnection
    Public cmd As OleDbCommand
    Public da As New OleDbDataAdapter
    Public ds As New DataSet
    Public sSQL As String
    Public i As Integer

    'Session
    Public Language As String = "English"
    Public gsVersion As String
    Public sgWSName As String
    Public gsServer As String
    Public gsPassword As String
    Public curLogin As frmLogin
    Public cur As Form

    'Store (GetDefault)
    Public sgCompanyName As String
    Public sgAddress As String
    Public sgCity As String
    Public sgState As String
    Public sgZip As String
    Public sgTel As String
    Public gsSubTitle As String
    Public gsAreaCode As String
    Public gDailyStartTime As String
    Public sgTotalComputers As String
    Public dgSalesTaxPC As Double
    Public dgServiceTaxPC As Double

    'Config (frmLogin.GetConfigSetting)
    Public gColorPrinter As String
    Public gdMSR As Double
    Public gsActivePCCharge As String

    'Card processor settings, which nothing in the program fills
    Public bgUsePCC As Boolean
    Public gblUrl, gblLicenseId, gblSiteId, gblDeviceId, gblUserName, gblPassword As String

    'Cash drawer of this computer (GetCashDrawerSetting)
    Public gbOpenCashDrawer As Boolean
    Public sgDrawerPort As String
    Public sgDrawerModel As String

    'Order screens
    Public gbAddWaiting, gbViewWaiting, gbReservation, gbAddEmpl, gbBarcodeSearch As Boolean
    Public sgEmployeeName As String
    Public sgCallingProgram As String
    Public gsPrintVoid As String

    ''' <summary>
    ''' Runs one statement on OleDBCon, which must be closed on entry and is closed again on
    ''' return. Returns the number of rows changed; a database error goes back to the caller.
    ''' </summary>
    Public Function ExecuteNonQuery(ByVal strSQL As String) As Integer
        OleDBCon.Open()
        Try
            Dim oCmd As New OleDbCommand(strSQL, OleDBCon)
            Return oCmd.ExecuteNonQuery()
        Finally
            OleDBCon.Close()
        End Try
    End Function

    Public Function NullToZero(ByVal value As Object) As Double
        If IsDBNull(value) OrElse Not IsNumeric(value) Then Return 0
        Return CDbl(value)
    End Function

    ''' <summary>
    ''' The last second of the business days up to sEndDate: one second before the daily start
    ''' time on the next day, e.g. 5/2/2024 8:59:59 AM for 5/1/2024 and a 9:00 AM start. It is
    ''' worked out from the whole date and time, so a midnight start gives 11:59:59 PM on sEndDate.
    ''' </summary>
    Public Function BusinessDayEnd(ByVal sEndDate As String) As Date
        Return CDate(sEndDate).AddDays(1).Add(CDate(gDailyStartTime).TimeOfDay).AddSeconds(-1)
    End Function

    ''' <summary>
    ''' Takes the report the viewer shows off it, then closes and disposes it, so report jobs do
    ''' not pile up as a report screen loads new reports.
    ''' </summary>
    Public Sub ReleaseReport(ByVal viewer As CrystalDecisions.Windows.Forms.CrystalReportViewer)
        Dim oOldRpt As CrystalDecisions.CrystalReports.Engine.ReportDocument = TryCast(viewer.ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument)
        viewer.ReportSource = Nothing
        If oOldRpt IsNot Nothing Then
            oOldRpt.Close()
            oOldRpt.Dispose()
        End If
    End Sub

    Public Function NullToBoolean(ByVal value As Object) As Boolean
        If IsDBNull(value) OrElse value Is Nothing OrElse Trim(value & "") = "" Then Return False
        Return CBool(value)
    End Function

    ''' <summary>A Yes/No value as Jet writes it in SQL text: -1 for True, 0 for False or null.</summary>
    Public Function bValue(ByVal value As Object) As Integer
        If NullToBoolean(value) Then Return -1
        Return 0
    End Function

    Public Function YNValue(ByVal value As Boolean) As String
        If value Then Return "Y"
        Return "N"
    End Function

    ''' <summary>
    ''' A grid style for the table: a text column for each name, with its header and width, blank
    ''' for null; the money column shows two decimals.
    ''' </summary>
    Public Function TextColumnsStyle(ByVal sTable As String, ByVal sColumns() As String, ByVal sHeaders() As String, _
                                     ByVal iWidths() As Integer, ByVal sMoney As String) As DataGridTableStyle
        Dim ts As New DataGridTableStyle
        ts.MappingName = sTable
        ts.AllowSorting = False
        For n As Integer = 0 To sColumns.Length - 1
            Dim col As New DataGridTextBoxColumn
            col.MappingName = sColumns(n)
            col.HeaderText = sHeaders(n)
            col.Width = iWidths(n)
            col.NullText = ""
            If sColumns(n) = sMoney Then col.Format = "#0.00"
            ts.GridColumnStyles.Add(col)
        Next
        Return ts
    End Function

    ''' <summary>
    ''' Loads the store row into the sg*/g* values. False (after a message) when the database
    ''' cannot be read.
    ''' </summary>
    Public Function GetDefault() As Boolean
        Try
            OleDBCon.Open()
            Dim oCmd As New OleDbCommand("SELECT * FROM Store", OleDBCon)
            Dim rs As OleDbDataReader = oCmd.ExecuteReader()
            If rs.Read Then
                sgCompanyName = rs("Name") & ""
                sgAddress = rs("Street") & ""
                sgCity = rs("City") & ""
                sgState = rs("State") & ""
                sgZip = rs("ZipCode") & ""
                sgTel = rs("Tel") & ""
                gsAreaCode = rs("AreaCode") & ""
                gDailyStartTime = rs("DailyStartTime") & ""
                ' The table keeps fractions; these values keep percentages, as frmCompany sets them.
                dgSalesTaxPC = NullToZero(rs("SalesTaxPc")) * 100
                dgServiceTaxPC = NullToZero(rs("ServiceTaxPc")) * 100
            End If
            rs.Close()
            If Trim(gDailyStartTime) = "" Then gDailyStartTime = "9:00:00 AM"

            oCmd = New OleDbCommand("SELECT COUNT(*) FROM NWComputer", OleDBCon)
            rs = oCmd.ExecuteReader()
            If rs.Read Then sgTotalComputers = CStr(NullToZero(rs(0)))
            rs.Close()
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Data base error")
            Return False
        Finally
            OleDBCon.Close()
        End Try
    End Function

    Public Sub SaveLanguageSetting()
        OleDBCon.Open()
        Try
            Dim oCmd As New OleDbCommand("UPDATE Config SET LanguageSetting=?", OleDBCon)
            oCmd.Parameters.AddWithValue("@LanguageSetting", Language)
            oCmd.ExecuteNonQuery()
        Finally
            OleDBCon.Close()
        End Try
    End Sub

    ''' <summary>A value kept in this user's VB program settings, "" when none is kept.</summary>
    Public Function GetSetting(ByVal sKey As String) As String
        Return Interaction.GetSetting("CalteRio", "Settings", sKey, "")
    End Function

    ''' <summary>The cash drawer row of this computer: enabled, its port (LPT/USB) and model.</summary>
    Public Sub GetCashDrawerSetting()
        gbOpenCashDrawer = False
        sgDrawerPort = ""
        sgDrawerModel = ""
        OleDBCon.Open()
        Try
            Dim oCmd As New OleDbCommand("SELECT * FROM CashDrawerSetting WHERE ComputerName=?", OleDBCon)
            oCmd.Parameters.AddWithValue("@ComputerName", sgWSName & "")
            Dim rs As OleDbDataReader = oCmd.ExecuteReader()
            If rs.Read Then
                gbOpenCashDrawer = (rs("EnableCashDrawer") & "") = "Y"
                sgDrawerPort = rs("PrinterPort") & ""
                sgDrawerModel = rs("PrinterModel") & ""
            End If
            rs.Close()
        Finally
            OleDBCon.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Sends the drawer kick of the drawer's model: on LPT straight to the port, otherwise through
    ''' the receipt printer it hangs on.
    ''' </summary>
    Public Sub OpenCashDrawer()
        GetCashDrawerSetting()
        If Not gbOpenCashDrawer Then Exit Sub
        If sgDrawerModel.ToUpper = "STAR" Then
            sKick = Chr(7)
        Else
            sKick = Chr(27) & "p" & Chr(0) & Chr(25) & Chr(250)
        End If
        Try
            If sgDrawerPort.ToUpper = "LPT" Then
                Out(&H378S, sKick)
            Else
                DrawerPrinterName = getPrinterName("Receipt")
                Dim oDoc As New PrintDocument
                oDoc.PrinterSettings.PrinterName = DrawerPrinterName
                AddHandler oDoc.PrintPage, AddressOf KickPage
                oDoc.PrintController = New StandardPrintController
                oDoc.Print()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Cash Drawer")
        End Try
    End Sub

    Private sKick As String

    Private Sub KickPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        e.Graphics.DrawString(sKick, New Font("Arial", 8), Brushes.Black, 0, 0)
    End Sub

    Public Function getPrinterName(ByVal sPrintType As String) As String
        Return GetPrinterSetting(sPrintType, "PrinterName")
    End Function

    Public Function getPrintLanguage(ByVal sPrintType As String) As String
        Return GetPrinterSetting(sPrintType, "Language")
    End Function

    Private Function GetPrinterSetting(ByVal sPrintType As String, ByVal sColumn As String) As String
        Dim sValue As String = ""
        OleDBCon.Open()
        Try
            Dim oCmd As New OleDbCommand("SELECT * FROM PrinterSetting WHERE ComputerName=? AND PrintType=?", OleDBCon)
            oCmd.Parameters.AddWithValue("@ComputerName", sgWSName & "")
            oCmd.Parameters.AddWithValue("@PrintType", sPrintType)
            Dim rs As OleDbDataReader = oCmd.ExecuteReader()
            If rs.Read Then sValue = rs(sColumn) & ""
            rs.Close()
        Finally
            OleDBCon.Close()
        End Try
        Return sValue
    End Function

    ''' <summary>True once the ticket's receipt was printed (OrderHeader.f7 = 'Reprint').</summary>
    Public Function PrintCheck(ByVal sOrderDate As String, ByVal iOrderId As Integer) As Boolean
        Dim bPrinted As Boolean
        OleDBCon.Open()
        Try
            Dim oCmd As New OleDbCommand("SELECT f7 FROM OrderHeader WHERE OrderDate=? AND OrderId=?", OleDBCon)
            oCmd.Parameters.AddWithValue("@OrderDate", sOrderDate)
            oCmd.Parameters.AddWithValue("@OrderId", iOrderId)
            Dim rs As OleDbDataReader = oCmd.ExecuteReader()
            If rs.Read Then bPrinted = (rs("f7") & "") = "Reprint"
            rs.Close()
        Finally
            OleDBCon.Close()
        End Try
        Return bPrinted
    End Function

    Public Sub MarkPrintCheck(ByVal sOrderDate As String, ByVal iOrderId As Integer)
        OleDBCon.Open()
        Try
            Dim oCmd As New OleDbCommand("UPDATE OrderHeader SET f7='Reprint' WHERE OrderDate=? AND OrderId=?", OleDBCon)
            oCmd.Parameters.AddWithValue("@OrderDate", sOrderDate)
            oCmd.Parameters.AddWithValue("@OrderId", iOrderId)
            oCmd.ExecuteNonQuery()
        Finally
            OleDBCon.Close()
        End Try
    End Sub

    Public Function DrawLine(ByVal iLength As Integer, ByVal c As Char) As String
        Return New String(c, iLength)
    End Function

    ''' <summary>
    ''' The x offset (hundredths of an inch) that centres a line on the receipt, which holds 32
    ''' characters of 7.5 hundredths each. A full or longer line gets 0.
    ''' </summary>
    Public Function GetAdjustLength(ByVal s As String) As Integer
        Dim iSpace As Integer = 32 - Len(s)
        If iSpace < 0 Then iSpace = 0
        Return iSpace * 15 \ 4
    End Function

    ''' <summary>Drops a "($n.nn)" price from an item line, since the receipt prints the amount in its own column.</summary>
    Public Function RemoveDall(ByVal s As String) As String
        Dim iStart As Integer = InStr(s, "($")
        If iStart = 0 Then Return s
        Dim iEnd As Integer = InStr(iStart, s, ")")
        If iEnd = 0 Then Return RTrim(Left(s, iStart - 1))
        Return RTrim(Left(s, iStart - 1) & Mid(s, iEnd + 1))
    End Function

    ''' <summary>The keypad digits typed so far as an amount in cents: "1234" gives "12.34".</summary>
    Public Function FormatInputNum(ByVal sDigits As String) As String
        If Trim(sDigits) = "" Then Return ""
        Return String.Format("{0:f2}", Val(sDigits) / 100)
    End Function

    ''' <summary>The file's text, with sError "" on success or the error message on failure.</summary>
    Public Function GetFileContents(ByVal sPath As String, ByRef sError As String) As String
        sError = ""
        Try
            Return File.ReadAllText(sPath)
        Catch ex As Exception
            sError = ex.Message
            Return ""
        End Try
    End Function

    Public Function SaveTextToFile(ByVal sText As String, ByVal sPath As String, ByRef sError As String) As Boolean
        sError = ""
        Try
            File.WriteAllText(sPath, sText)
            Return True
        Catch ex As Exception
            sError = ex.Message
            Return False
        End Try
    End Function

    Public Function ScreenWidth() As Integer
        Return Screen.PrimaryScreen.Bounds.Width
    End Function

    Public Function ScreenHeight() As Integer
        Return Screen.PrimaryScreen.Bounds.Height
    End Function

    Public Function EmailAddressCheck(ByVal sEmail As String) As Boolean
        Return Regex.IsMatch(sEmail & "", "^[\w.+-]+@[\w-]+(\.[\w-]+)+$")
    End Function

    ''' <summary>Lists the first table of the DataSet: one item per row, one column per field.</summary>
    Public Sub WriteListView(ByVal dsData As DataSet, ByVal lv As ListView)
        lv.Items.Clear()
        If dsData Is Nothing OrElse dsData.Tables.Count = 0 Then Exit Sub
        Dim dr As DataRow
        For Each dr In dsData.Tables(0).Rows
            Dim item As New ListViewItem(CStr(dr(0) & ""))
            For iCol As Integer = 1 To dsData.Tables(0).Columns.Count - 1
                item.SubItems.Add(CStr(dr(iCol) & ""))
            Next
            lv.Items.Add(item)
        Next
    End Sub

    ''' <summary>
    ''' The latest ("UP") or earliest ("LOW") payment time already copied into IncomeTax; an
    ''' unset Date when IncomeTax is empty.
    ''' </summary>
    Public Function getDateBound(ByVal sBound As String) As Date
        Dim dBound As Date
        OleDBCon.Open()
        Try
            Dim oCmd As New OleDbCommand("SELECT OrderDate, f1 FROM IncomeTax", OleDBCon)
            Dim rs As OleDbDataReader = oCmd.ExecuteReader()
            While rs.Read
                Dim dTime As Date = CDate(rs("OrderDate") & " " & rs("f1"))
                If dBound = Nothing OrElse (sBound = "UP" And dTime > dBound) OrElse (sBound = "LOW" And dTime < dBound) Then dBound = dTime
            End While
            rs.Close()
        Finally
            OleDBCon.Close()
        End Try
        Return dBound
    End Function

    ''' <summary>The offset added to copied OrderIds so they follow those already in IncomeTax.</summary>
    Public Function CreateIncomeTaxId() As Integer
        OleDBCon.Open()
        Try
            Dim oCmd As New OleDbCommand("SELECT MAX(OrderId) FROM IncomeTax", OleDBCon)
            Dim rs As OleDbDataReader = oCmd.ExecuteReader()
            rs.Read()
            CreateIncomeTaxId = CInt(NullToZero(rs(0)))
            rs.Close()
        Finally
            OleDBCon.Close()
        End Try
    End Function
End Module

Public Module IMA
    ''' <summary>
    ''' The splash picture on an opaque ground of the form's colour; that ground alone when the
    ''' resource is missing. (Mono paints a form black when its background is drawn transparent.)
    ''' </summary>
    Public imaSplashScreen As Image = LoadSplash()

    Private Function LoadSplash() As Image
        Dim img As New Bitmap(800, 600)
        Using g As Graphics = Graphics.FromImage(img)
            g.Clear(SystemColors.Control)
            Try
                g.DrawImage(My.Resources.Resources.Splash, 0, 0, img.Width, img.Height)
            Catch
            End Try
        End Using
        Return img
    End Function
End Module
