Imports System.Data.SqlClient
Imports System.IO
Imports Microsoft.Win32

''' <summary>
''' Form that edits six settings kept one per line in sysConfig.cfg, so the order written by
''' cmdSave_Click and SaveConfigDefault must match the order Load_Config reads them back.
''' </summary>
Public Class frmPCChargeConfig

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' CreateText overwrites any existing file, so all six settings are rewritten from the text
        ' boxes each time.
        Dim srXMLTemplate As StreamWriter = File.CreateText("sysConfig.cfg")

        srXMLTemplate.WriteLine(txtPath.Text)
        srXMLTemplate.WriteLine(txtUserID.Text)
        srXMLTemplate.WriteLine(txtCProc.Text)
        srXMLTemplate.WriteLine(txtCMerch.Text)
        srXMLTemplate.WriteLine(txtCashierName.Text)
        srXMLTemplate.WriteLine(txtCashierPassword.Text)

        srXMLTemplate.Close()
        ' UPGRADE_NOTE: Object srXMLTemplate may not be destroyed until it is garbage collected. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6E35BFF6-CD74-4B09-9689-3E1A43DF8969"'
        srXMLTemplate = Nothing

		MessageBox.Show("Configuration Saved")
		Me.Close()

    End Sub

    ' Routine to load values from the system config file into the app
    Public Sub Load_Config()
        ' The path is relative, so it resolves against the current working directory.
        If File.Exists("sysConfig.cfg") Then

            Dim f As StreamReader = File.OpenText("sysConfig.cfg")

            ' ReadLine returns Nothing past the end of the file, so a file with fewer than six
            ' lines leaves the later boxes empty.
            Me.txtPath.Text = f.ReadLine
            Me.txtUserID.Text = f.ReadLine

            Me.txtCProc.Text = f.ReadLine
            Me.txtCMerch.Text = f.ReadLine

            Me.txtCashierName.Text = f.ReadLine
            Me.txtCashierPassword.Text = f.ReadLine

            f.Close()
        Else
            ' Defaults are written first and then Load_Config calls itself once; the second call
            ' finds the file and reads it.
            SaveConfigDefault()
            Load_Config()
        End If

    End Sub


    Private Sub frmPCCharge_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Load_Config()
    End Sub


    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        ' Disposing closes the form without writing anything.
        Me.Dispose()
    End Sub

    Public Sub SaveConfigDefault()
        Dim srXMLTemplate As StreamWriter = File.CreateText("sysConfig.cfg")

        srXMLTemplate.WriteLine("C:\Program Files\Active-Charge\")
        srXMLTemplate.WriteLine("User1")
        srXMLTemplate.WriteLine("VISA")
        srXMLTemplate.WriteLine("999999999911")
        srXMLTemplate.WriteLine("MANAGER")
        ' The blank sixth line loads as an empty cashier password.
        srXMLTemplate.WriteLine("")

        srXMLTemplate.Close()

    End Sub

    Private Sub frmSysConfig_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Disposal runs on every close, including after Me.Close in cmdSave_Click.
        Me.Dispose()

    End Sub
End Class
