''' <summary>
''' Windows form that shows, checks and saves one customer record. If it is built with a customer id
''' above zero, Load fetches that customer and fills the text boxes; otherwise it starts blank and
''' saving inserts a new record. Enter runs the checks in a fixed order and rewrites the phone into
''' a standard form. It then strips apostrophes, publishes the phone in the shared sTel, and calls
''' save, which copies the boxes into the cCustomer object before updating or inserting. The picture
''' path lives in sPictureDir, which loading, selecting, removing and saving all share.
''' </summary>
Public Class frmCustomer
    ''' <summary>
    ''' Shared by every instance and set to the formatted phone just before a successful save, so it
    ''' can still be read after the form closes.
    ''' </summary>
    Public Shared sTel As String
    Public Shared sAction As String

    Dim dCharge As Double
    Private customer As New cCustomer
    Private dsCustomers As New DataSet
    Private bNew As Boolean
    ''' <summary>
    ''' Zero when the parameterless constructor is used; that means a new customer, so save inserts
    ''' and the formula and history buttons do nothing.
    ''' </summary>
    Private iCustomerId As Integer
    Dim sZip As String
    ''' <summary>
    ''' Full path of the customer's picture file, which is written into cust.Picture on save.
    ''' </summary>
    Dim sPictureDir As String
    Dim bAddressMatch, bFirstNameEnter, bLastNameEnter, bTelEnter, bClearInput As Boolean

    Sub New()
        InitializeComponent()
    End Sub 'New

    Sub New(ByVal piCustomerId As Integer)
        InitializeComponent()
        iCustomerId = piCustomerId
    End Sub 'New

    Private Sub frmCustomer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Centers the panel, e.g. form width 1024 and panel width 800 give Left = 112; an odd
        ' difference is rounded when assigned.
        Me.pMain.Left = (Me.Width - Me.pMain.Width) / 2
        Me.pMain.Top = (Me.Height - Me.pMain.Height) / 2
        LanguageSwitch()

        If iCustomerId > 0 Then
            ' Replaces the default empty customer with the loaded one, so later edits update this
            ' object.
            customer = cCustomer.GetCustomer(iCustomerId)
            GetCustomer(customer)
        Else
            txtFirstName.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Runs the query into the "Customers" table of a fresh dataset; errors only raise a message
    ''' box, and the connection is closed whether or not the fill succeeded.
    ''' </summary>
    Private Sub FillTables(ByVal sSQL As String)
        Try
            cmd = New OleDb.OleDbCommand(sSQL, OleDBCon)
            dsCustomers = New DataSet
            da.SelectCommand = cmd
            da.Fill(dsCustomers, "Customers")
        Catch ex As Exception
            MessageBox.Show(ex.Message, "DataBase error")
        End Try
        OleDBCon.Close()
    End Sub

    Private Sub btnFinish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFinish.Click
        Me.Close()
    End Sub

    Private Sub SetCustomerFields(ByVal cust As cCustomer)
        ' The id comes from the form, so a new customer carries zero.
        cust.CustomerId = iCustomerId
        cust.PhoneNumber = txtTel.Text
        cust.FirstName = txtFirstName.Text
        cust.LastName = txtLastName.Text
        cust.Address = txtAddress.Text
        cust.City = txtCity.Text
        cust.State = txtState.Text
        cust.ZipCode = txtZip.Text
        cust.Email = txtEmail.Text
        cust.CreditCard = txtCreditCard.Text
        cust.ExpireDate = txtExp.Text
        cust.RewardCard = txtReward.Text
        cust.DOB = txtDOB.Text
        cust.Discount = NullToZero(txtDiscount.Text)
        cust.Picture = sPictureDir
        cust.Notes = txtNote.Text
    End Sub

    Private Sub GetCustomer(ByVal cust As cCustomer)
        txtTel.Text = cust.PhoneNumber
        txtFirstName.Text = cust.FirstName
        txtLastName.Text = cust.LastName
        txtAddress.Text = cust.Address
        txtCity.Text = cust.City
        txtState.Text = cust.State
        txtZip.Text = cust.ZipCode
        txtEmail.Text = cust.Email
        txtCreditCard.Text = cust.CreditCard
        txtExp.Text = cust.ExpireDate
        txtReward.Text = cust.RewardCard
        txtDOB.Text = cust.DOB
        txtDiscount.Text = cust.Discount

        sPictureDir = cust.Picture
        ' The image is only changed when a path is stored. If the file cannot be loaded, the
        ' NoImg120.gif placeholder under the startup Picture folder is shown instead, but
        ' sPictureDir keeps the original path and saves it back unchanged.
        If sPictureDir <> "" Then
            Try
                Pic.Image = Image.FromFile(sPictureDir)
            Catch ex As Exception
                Pic.Image = Image.FromFile(IO.Path.Combine(Application.StartupPath, "Picture", "NoImg120.gif"))
            End Try
            Pic.SizeMode = PictureBoxSizeMode.CenterImage
        End If

        txtNote.Text = cust.Notes
    End Sub

    ''' <summary>
    ''' Checks run in order: first name, last name, phone, email, discount, birth date and expire
    ''' date. The first failure marks or reports the field, focuses it and returns without saving. A
    ''' blank email, discount or date passes.
    ''' </summary>
    Private Sub btnEnter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnter.Click
        If Trim(txtFirstName.Text) = "" Then
            Me.lblReqFirstName.Visible = True
            txtFirstName.Focus()
            Return
        Else
            Me.lblReqFirstName.Visible = False
        End If

        If Trim(txtLastName.Text) = "" Then
            Me.lblReqLastName.Visible = True
            txtLastName.Focus()
            Return
        Else
            Me.lblReqLastName.Visible = False
        End If

        ' On success this also rewrites txtTel into the formatted form.
        If Not txtPhone_Validate() Then
            txtTel.Focus()
            Return
        End If

        If Trim(Me.txtEmail.Text) <> "" Then
            ' The only email test is the presence of an '@'.
            If Me.txtEmail.Text.Contains("@") Then
                Me.lblInvalidEmail.Visible = False
            Else
                Me.lblInvalidEmail.Visible = True
                Me.txtEmail.Focus()
                Return
            End If
        End If

        If Trim(txtDiscount.Text) <> "" Then
            If IsNumeric(txtDiscount.Text) Then
                Me.lblDiscInvalid.Visible = False
            Else
                Me.lblDiscInvalid.Visible = True
                txtDiscount.Focus()
                Return
            End If
        End If

        'Find Date of Birth
        If Trim(txtDOB.Text) <> "" Then
            If Not IsDate(txtDOB.Text) Then
                MsgBox("Date of Birth is Incorrect !")
                txtDOB.Focus()
                Return
            End If
        End If

        'Find Expire Date
        If Trim(txtExp.Text) <> "" Then
            If Not IsDate(txtExp.Text) Then
                MsgBox("Expire Date is Incorrect !")
                txtExp.Focus()
                Return
            End If
        End If

        'Remove unsafe character
        txtTel.Text = txtTel.Text.Replace("'", "")
        ' Apostrophes are removed only from these seven fields; city, zip, email, credit card,
        ' reward card, expire date and discount keep theirs.
        txtFirstName.Text = txtFirstName.Text.Replace("'", "")
        txtLastName.Text = txtLastName.Text.Replace("'", "")
        txtDOB.Text = txtDOB.Text.Replace("'", "")
        txtAddress.Text = txtAddress.Text.Replace("'", "")
        txtState.Text = txtState.Text.Replace("'", "")
        txtNote.Text = txtNote.Text.Replace("'", "")

        frmCustomer.sTel = txtTel.Text
        save()
        Me.Close()
    End Sub

    Private Sub LanguageSwitch()
        If Language = "Chinese" Then
            Me.lblTel.Text = "电话"
            Me.lblFirstName.Text = "名字"
            Me.lblLastName.Text = "姓氏"
            Me.lblDOB.Text = "生日"
            Me.lblAddress.Text = "地址"
            Me.lblCity.Text = "城市"
            Me.lblState.Text = "州"
            Me.lblZip.Text = "邮编"
            Me.lblNote.Text = "备注"
            Me.lblCreditCard.Text = "信用卡號碼"
            Me.lblExp.Text = "到期日期"
            Me.lblEmail.Text = "電子郵件"
            Me.lblDiscount.Text = "折扣 %"
            Me.lblReward.Text = "獎勵卡#"
            Me.grpPicture.Text = "客戶圖片"
            Me.lblNote.Text = "註釋"

            Me.btnHistory.ButtonText = "歷次記錄"
            Me.btnRemove.Text = "删除"
            Me.btnSelectPicture.Text = "调图片"

            Me.btnEnter.ButtonText = "保存"
            Me.btnFinish.ButtonText = "退出"

            Me.lblCreditCard.Text = "信用卡"
        End If
    End Sub

    Private Sub save()
        If Me.txtTel.Text.Length > 11 Then Me.txtTel.Text.Substring(0, 12)
        SetCustomerFields(customer)
        ' The id chosen at construction decides between update and insert.
        If iCustomerId > 0 Then
            cCustomer.UpdateCustomer(customer)
        Else
            cCustomer.InsertCustomer(customer)
        End If

    End Sub

    Private Sub Keyboardcontrol1_UserKeyPressed(ByVal sender As Object, ByVal e As KeyboardClassLibrary.KeyboardEventArgs) Handles Keyboardcontrol1.UserKeyPressed
        ' Forwards each on-screen keyboard key to the focused control as simulated keystrokes.
        SendKeys.Send(e.KeyboardKeyPressed)
    End Sub

    Private Sub btnSelectPicture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectPicture.Click
        With Me.OpenFileDialog1
            .InitialDirectory = Application.StartupPath & "\Picture\"
            If .ShowDialog() = DialogResult.OK Then
                ' The path changes only when the dialog returns OK; Cancel keeps the previous
                ' picture.
                sPictureDir = .FileName()
                Pic.Image = Image.FromFile(.FileName())
                Pic.Visible = True
            End If
        End With
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        ' Removing stores the placeholder's path rather than a blank, so the saved record then
        ' points at NoImg120.gif.
        sPictureDir = IO.Path.Combine(Application.StartupPath, "Picture", "NoImg120.gif")
        Pic.Image = Image.FromFile(sPictureDir)
    End Sub

    ''' <summary>
    ''' Resets the boxes and the picture path, but leaves the displayed image and the customer id as
    ''' they are.
    ''' </summary>
    Private Sub ClearInput()
        Me.txtFirstName.Text = ""
        Me.txtLastName.Text = ""
        Me.txtTel.Text = ""
        Me.txtAddress.Text = ""
        Me.txtCity.Text = ""
        Me.txtState.Text = ""
        Me.txtZip.Text = ""
        Me.txtCreditCard.Text = ""
        Me.txtExp.Text = ""
        Me.txtReward.Text = ""
        Me.txtDOB.Text = ""
        Me.txtEmail.Text = ""
        Me.txtDiscount.Text = ""
        sPictureDir = ""
        Me.txtNote.Text = ""
    End Sub

    ''' <summary>
    ''' Example: "1 (555) 123-4567 X89" is cleaned to "15551234567x89". It is split at the x into
    ''' "15551234567" and extension "89", and the leading 1 is dropped, giving "555-123-4567 x89".
    ''' Only the length is tested, not whether the characters are digits.
    ''' </summary>
    Private Function txtPhone_Validate() As Boolean
        Dim iXpos As Integer
        Dim sExt As String
        Dim sPhone As String

        'Find Phone #
        Dim sPhoneNum As String

        'Clean up the user input format
        sPhoneNum = Replace(txtTel.Text, "(", "")
        sPhoneNum = Replace(sPhoneNum, ")", "")
        sPhoneNum = Replace(sPhoneNum, "-", "")
        sPhoneNum = Replace(sPhoneNum, " ", "")
        sPhoneNum = Replace(sPhoneNum, "X", "x")

        ' Text comparison makes the match case-insensitive; InStr returns a 1-based position, or 0
        ' when there is no x.
        iXpos = InStr(1, sPhoneNum, "x", CompareMethod.Text)

        If iXpos > 0 Then
            sExt = Mid(sPhoneNum, iXpos + 1)
            sPhone = Strings.Left(sPhoneNum, iXpos - 1)
        Else
            sPhone = sPhoneNum
        End If

        'Enter only 10 numeric digite
        If Strings.Left(sPhone, 1) = "1" Then
            sPhone = Mid(sPhone, 2)
        End If

        If (Len(sPhone) <> 7) And (Len(sPhone) <> 10) Then
            MsgBox("Please enter a valid telephone number.", MsgBoxStyle.Exclamation)
            Return False
        End If

        ' Seven characters get gsAreaCode prepended before formatting.
        If Len(sPhone) = 7 Then
            sPhone = gsAreaCode & sPhone
        End If

        ' Splits into the first three, the next three and the last four characters.
        txtTel.Text = Strings.Left(sPhone, 3) & "-" & Mid(sPhone, 4, 3) & "-" & Strings.Right(sPhone, 4)

        ' When no x was found, sExt is Nothing, which VB compares equal to "", so no extension is
        ' appended.
        If sExt <> "" Then
            txtTel.Text = txtTel.Text & " x" & sExt
        End If
        Return True
    End Function

    Private Sub btnFormula_Click(sender As System.Object, e As System.EventArgs) Handles btnFormula.Click
        ' Only opens for an existing customer, since the new form needs its id.
        If iCustomerId > 0 Then
            Dim newForm = New frmFormula(iCustomerId)
            newForm.ShowDialog(Me)
        End If
    End Sub

    Private Sub btnHistory_Click(sender As System.Object, e As System.EventArgs) Handles btnHistory.Click
        If iCustomerId > 0 Then
            Dim newForm = New frmRecall(iCustomerId)
            newForm.ShowDialog(Me)
        End If
    End Sub

End Class
