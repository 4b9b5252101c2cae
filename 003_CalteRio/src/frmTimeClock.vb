' Lets the person named in the shared sServer record clock-in and clock-out punches in the
' TimeCard table. On load, the form reads that person's latest punch to decide whether the In or
' the Out button is shown. Clicking a button stamps the current time into dTime and the clock
' label, then addNew writes a row. addNew takes the next id from the highest TimeCardId and, for
' an OUT punch, stores the time since the person's previous punch as hours:minutes. The shared
' OleDBCon connection is opened and closed around each query.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient


Public Class frmTimeClock
    Inherits System.Windows.Forms.Form
    Dim dTime As Date
    Private m_PrintControl     As Object
    ''' <summary>
    ''' Must be set before the form loads; an empty value skips checkTimeCard, leaving the buttons
    ''' as the designer set them.
    ''' </summary>
    Public Shared sServer As String
    Dim sMyClockType As String
    Dim sMyWorkHour As String
    Sub New()
        MyBase.New()
        m_PrintControl = New System.Drawing.Printing.StandardPrintController
        InitializeComponent()

    End Sub

    Private Sub frmTimeClock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
       
        Call LanguageSwitch()

        lblName.Text = sServer

        checkTimeCard()

    End Sub

    Private Sub btnClockIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClockIn.Click
        dTime = Date.Now
        ' addNew inserts this label text, not dTime, as ClockTime, so the label must be filled
        ' before addNew runs.
        lblClock.Text = Format(dTime, "MM/dd/yyyy") & " " & dTime.ToShortTimeString
        btnClockIn.Enabled = False
        addNew("IN")
        
    End Sub

    Private Sub btnClockOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClockOut.Click
        dTime = Date.Now

        lblClock.Text = Format(dTime, "MM/dd/yyyy") & " " & dTime.ToShortTimeString
        btnClockOut.Enabled = False
        addNew("OUT")
        
    End Sub

    Private Sub checkTimeCard()
        If sServer = "" Then
        Else

            Try

                sSQL = "SELECT TOP 1 * FROM TimeCard WHERE Name=? ORDER BY TimeCardId DESC"

                OleDBCon.Open()
                Dim cmd As OleDb.OleDbCommand
                Dim dr As OleDb.OleDbDataReader
                cmd = New OleDb.OleDbCommand(sSQL, OleDBCon)
                cmd.Parameters.AddWithValue("@Name", sServer)
                dr = cmd.ExecuteReader
                If dr.Read = True Then


                    ' Appending "" turns a DBNull ClockType into an empty string, so a null type
                    ' is handled like OUT and the In button is shown.
                    If dr("ClockType") & "" = "IN" Then
                        btnClockIn.Visible = False
                        btnClockOut.Visible = True
                    Else
                        btnClockIn.Visible = True
                        btnClockOut.Visible = False
                    End If
                Else
                    btnClockIn.Visible = True
                    btnClockOut.Visible = False
                End If
            Catch ex As Exception
                MsgBox("FrmTimeCard.checkTimeCard" & ex.Message)
            End Try

            OleDBCon.Close()
        End If
    End Sub
   
    Private Sub addNew(ByVal ClockType As String)

        Dim iPK As Integer
        sSQL = "SELECT Top 1 * FROM TimeCard ORDER BY TimeCardId DESC"
        OleDBCon.Open()
        cmd = New OleDb.OleDbCommand(sSQL, OleDBCon)
        Dim dr As OleDb.OleDbDataReader
        dr = cmd.ExecuteReader
        If dr.Read = True Then
            ' If the highest id is 41, the new row gets 42; an empty table starts at 1.
            iPK = dr("TimeCardID") + 1
        Else
            iPK = 1
        End If

        OleDBCon.Close()


        Dim dTimea As Date

        sSQL = "SELECT Top 1 * FROM TimeCard where name = ? ORDER BY timecardid DESC"
        OleDBCon.Open()
        cmd = New OleDb.OleDbCommand(sSQL, OleDBCon)
        cmd.Parameters.AddWithValue("@Name", If(sServer, ""))
        dr = cmd.ExecuteReader
        If dr.Read = True Then
            dTimea = dr("ClockTime")


        Else
            ' With no earlier punch for this name, the start equals dTime, so an OUT span comes
            ' out as 0:00.
            dTimea = dTime
        End If

        OleDBCon.Close()

        ' Doubling single quotes keeps a name like O'Neil from ending the string literal in the
        ' concatenated INSERT.
        Dim sSafeServer As String = Replace(sServer, "'", "''")

        If ClockType = "OUT" Then

            ' A last punch at 08:15 and now 17:40 gives 565 minutes: iHr 9, iMin 25, stored as
            ' "9:25". 605 minutes gives "10:05" through the zero pad.
            Dim lSpan As Long = DateDiff(DateInterval.Minute, dTimea, dTime)
            Dim iHr As Integer = Int(lSpan / 60)
            Dim iMin As Integer = Int(lSpan Mod 60)


            Dim imyVar As String
            If iMin < 10 Then
                imyVar = iHr & ":0" & iMin
            Else
                imyVar = iHr & ":" & iMin
            End If

            sMyWorkHour = imyVar

            sSQL = "INSERT INTO TimeCard(TimeCardId,Name,ClockTime,ClockType,f1) VALUES (" & iPK & ",'" & sSafeServer & "','" & lblClock.Text & " ','" & ClockType & "','" & imyVar & "')"
        Else

            sSQL = "INSERT INTO TimeCard(TimeCardId,Name,ClockTime,ClockType) VALUES (" & iPK & ",'" & sSafeServer & "','" & lblClock.Text & " ','" & ClockType & "')"
        End If
        Call ExecuteNonQuery(sSQL)
        ' sMyClockType and sMyWorkHour keep the last punch type and the worked time on the form
        ' after the insert.
        sMyClockType = ClockType
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
    Private Sub LanguageSwitch()
        ' Only "Chinese" changes the captions; any other value keeps the designer text.
        If [Global].Language = "Chinese" Then
            lblWelcome.Text = "欢迎您 !"
            btnExit.ButtonText = "關閉"
        End If
    End Sub
End Class
