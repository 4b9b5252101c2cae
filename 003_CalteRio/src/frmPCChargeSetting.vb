''' <summary>
''' Edits the settings held in the PCCharge table through a centered panel. On load, the text boxes
''' are filled from the gbl globals, while the copy count and the active flag come from the first
''' PCCharge row. The exit button saves before closing: when the active box is ticked, five fields
''' must be non-blank, and the table is then emptied and refilled with one row from the form.
''' Language picks the button caption and the message texts.
''' </summary>
Public Class frmPCChargeSetting

    Private Sub frmPCChargeSetting_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        init()
        LanguageSwitch()

        Load_PCChargeSetting()
        txtLicenseId.Focus()
    End Sub
    Private Sub init()
        ' Centers the panel; e.g. a form width of 800 and a panel width of 600 give Left 100, and
        ' Top is lifted 20 pixels above true center.
        PPCCharge.Left = (Me.Width - PPCCharge.Width) / 2
        PPCCharge.Top = (Me.Height - PPCCharge.Height) / 2 - 20
    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' The active flag is stored as "1" or "0" in column f6 and read back by
        ' Load_PCChargeSetting.
        Dim chk As String
        If chkActive.Checked = True Then
            chk = "1"
        Else
            chk = "0"
        End If


        ' Fields are required only when the setting is active; checks run in screen order and stop
        ' at the first blank one, focusing it without saving.
        If chk = "1" Then
            If Trim(txtLicenseId.Text) = "" Then
                If Language = "Chinese" Then
                    MsgBox("请输入 LICENSE ID", MsgBoxStyle.Information)
                Else
                    MsgBox("Please fill up the License Id", MsgBoxStyle.Information)
                End If
                txtLicenseId.Focus()
                Exit Sub

            End If
            If Trim(txtSiteId.Text) = "" Then
                If Language = "Chinese" Then
                    MsgBox("请输入 SITE ID", MsgBoxStyle.Information)
                Else
                    MsgBox("Please fill up the Site Id", MsgBoxStyle.Information)
                End If
                txtSiteId.Focus()
                Exit Sub

            End If

            If Trim(txtDeviceId.Text) = "" Then
                If Language = "Chinese" Then
                    MsgBox("请输入 DEVICE ID", MsgBoxStyle.Information)
                Else
                    MsgBox("Please fill up the Device Id", MsgBoxStyle.Information)
                End If
                txtDeviceId.Focus()
                Exit Sub

            End If

            If Trim(txtUserName.Text) = "" Then
                If Language = "Chinese" Then
                    MsgBox("请输入 USER NAME", MsgBoxStyle.Information)
                Else
                    MsgBox("Please fill up the user name", MsgBoxStyle.Information)
                End If
                txtUserName.Focus()
                Exit Sub

            End If

            If Trim(txtPassword.Text) = "" Then
                If Language = "Chinese" Then
                    MsgBox("请输入 PASSWORD", MsgBoxStyle.Information)
                Else
                    MsgBox("Please fill up the pass word", MsgBoxStyle.Information)
                End If
                txtPassword.Focus()
                Exit Sub

            End If

        End If

        ' Deleting every row before inserting keeps the table at a single row, which the loader
        ' reads with one Read call.
        sSQL = "DELETE FROM PCCharge"
        ExecuteNonQuery(sSQL)
        ' Single quotes in the text are doubled so they stay inside the SQL string literals.
        sSQL = "INSERT INTO PCCharge(f1,f2,f3,f4,f5,copy,f6)VALUES('" & Replace(txtLicenseId.Text, "'", "''") & "','" & Replace(txtSiteId.Text, "'", "''") & "','" & Replace(txtDeviceId.Text, "'", "''") & "','" _
               & Replace(txtUserName.Text, "'", "''") & "','" & Replace(txtPassword.Text, "'", "''") & "','" & txtCopy.Value & "','" & chk & "')"
        ExecuteNonQuery(sSQL)

        Me.Close()

    End Sub
    Private Sub LanguageSwitch()
        If Language = "Chinese" Then
            btnExit.Text = "退出"
        End If
    End Sub
    Private Sub Load_PCChargeSetting()
        txtProtocol.Text = gblUrl
        txtLicenseId.Text = gblLicenseId
        txtSiteId.Text = gblSiteId
        txtDeviceId.Text = gblDeviceId
        txtUserName.Text = gblUserName
        txtPassword.Text = gblPassword
        Dim sr As OleDb.OleDbDataReader

        sSQL = "SELECT * FROM PCCharge"
        OleDBCon.Open()
        cmd = New OleDb.OleDbCommand(sSQL, OleDBCon)
        sr = cmd.ExecuteReader
        ' Only the first row is used; with no rows, copy and the active box keep their designer
        ' values.
        If sr.Read Then

            txtCopy.Value = NullToZero(sr("copy"))

            ' Appending "" turns a DBNull into an empty string, so a null f6 leaves the box
            ' unticked.
            If sr("f6") & "" = "1" Then
                chkActive.Checked = True
            Else
                chkActive.Checked = False
            End If

        End If
        OleDBCon.Close()
    End Sub

End Class
