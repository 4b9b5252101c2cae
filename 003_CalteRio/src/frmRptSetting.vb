' Edits the receipt layout: a logo picture, header and footer font sizes and names, and a receipt
' message. On load, Init fills the controls from the one saved row of table T29 and from the
' message text file, then LanguageSwitch relabels controls for Chinese. The logo path is held in
' sPictureDir while the form is open. btnExit writes everything back, replacing T29's row and
' rewriting the message file, before closing.
Imports System.Data.SqlClient
Imports System.Data.OleDb

Public Class frmRptSetting
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Logo file path, empty when no logo is chosen; this, not PictureBox1, is what gets stored in
    ''' column f1.
    ''' </summary>
    Private sPictureDir As String

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub frmRptSetting_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Init()
        LanguageSwitch()

    End Sub
    Private Sub Init()
        ' Centres PPrinter on the form, raised 20 pixels; form width 800 and control width 400
        ' give Left 200.
        PPrinter.Left = (Me.Width - PPrinter.Width) / 2
        PPrinter.Top = (Me.Height - PPrinter.Height) / 2 - 20


        ' The logo path and fonts saved at the last exit (T29's one row).
        Dim dtSaved As New DataTable
        Dim daSaved As New OleDbDataAdapter("SELECT * FROM T29", OleDBCon)
        daSaved.Fill(dtSaved)
        ' Appending an empty string turns a DBNull f1 into an empty path, meaning no logo.
        If dtSaved.Rows.Count > 0 Then sPictureDir = dtSaved.Rows(0)("f1") & ""

        Dim sTmp As String, sMsg As String
        If sPictureDir <> "" Then
            Try
                PictureBox1.Image = System.Drawing.Image.FromFile(sPictureDir)
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Loading image error")
            End Try
        End If

        sTmp = GetFileContents("C:\Program Files\Global Pos Software\ReceiptMsg.text", sMsg)
        ' Only an empty sMsg from GetFileContents lets the file text be used; otherwise the
        ' default message is shown.
        If sMsg = "" Then
            RichTextBox1.Text = sTmp
        Else
            RichTextBox1.Text = "Thank you !"
        End If

        ' These defaults survive only when T29 has no row.
        cboHeaderSize.Text = "11"
        cboHeaderFont.Text = "Arial"
        cboFooterSize.Text = "11"
        cboFooterFont.Text = "Arial"
        If dtSaved.Rows.Count > 0 Then
            cboHeaderSize.Text = dtSaved.Rows(0)("f2") & ""
            cboHeaderFont.Text = dtSaved.Rows(0)("f3") & ""
            cboFooterSize.Text = dtSaved.Rows(0)("f4") & ""
            cboFooterFont.Text = dtSaved.Rows(0)("f5") & ""
        End If
    End Sub

    Private Sub LanguageSwitch()
        If Language = "Chinese" Then
            lblTitle.Text = "RECEIPT 設 置"
            btnExit.Text = "退出"
            btnRemove.Text = "删除"
            btnSelectPicture.Text = "调图片"
        End If
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Deleting every row first keeps T29 at one row, which Init relies on by reading only
        ' Rows(0).
        sSQL = "DELETE FROM T29"
        ExecuteNonQuery(sSQL)

        ' Single quotes are doubled so a path or font name with an apostrophe stays inside its SQL
        ' literal.
        sSQL = "INSERT INTO T29(f1,f2,f3,f4,f5) VALUES('" & Replace(sPictureDir, "'", "''") & "','" & Replace(cboHeaderSize.Text, "'", "''") & "','" & Replace(cboHeaderFont.Text, "'", "''") & "','" & Replace(cboFooterSize.Text, "'", "''") & _
                "','" & Replace(cboFooterFont.Text, "'", "''") & "')"
        ExecuteNonQuery(sSQL)


        Dim sMsg As String
        If RichTextBox1.Text <> "" Then
            sMsg = RichTextBox1.Lines(0)

            '2002/03/08
            '***Modify for show all lines in richtextbox
            For i = 1 To RichTextBox1.Lines.Length - 1
                sMsg = sMsg & vbCrLf & RichTextBox1.Lines(i)
            Next i
        Else
            sMsg = ""
        End If

        SaveTextToFile(sMsg, "C:\Program Files\Global Pos Software\ReceiptMsg.text", "")

        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub btnSelectPicture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectPicture.Click
        With OpenFileDialog1
            .InitialDirectory = "C:\"
            .Filter = "Icon files (*.gif)|*.gif|All files|*.*"

            If .ShowDialog() = DialogResult.OK Then
                Try
                    ' Loading before the swap means a failed load leaves the old logo and
                    ' sPictureDir unchanged.
                    Dim newImage As System.Drawing.Image = System.Drawing.Image.FromFile(.FileName)
                    Dim oldImage As System.Drawing.Image = PictureBox1.Image
                    PictureBox1.Image = newImage
                    If oldImage IsNot Nothing Then oldImage.Dispose()
                    sPictureDir = .FileName
                    PictureBox1.Visible = True
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "Loading image error")
                End Try
            End If
        End With

    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        ' An empty path is saved as f1 on exit, so Init skips the picture next time.
        sPictureDir = ""
        PictureBox1.Visible = False
    End Sub

    Private Sub btnBold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBold.Click

    End Sub

End Class
