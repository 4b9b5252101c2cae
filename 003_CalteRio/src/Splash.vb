Imports System.Threading
Imports SoftActivate.Licensing
Imports System.Data.OleDb
Imports System.Security.Principal
Imports System.Security.Cryptography
Imports Microsoft.Win32


Public Class Splash
	Inherits System.Windows.Forms.Form
    Public ComputerNameList As String
    Public sAction As String
    Dim Rijndael As New RijndaelManaged

    Dim lsServer As String
    ''' <summary>
    ''' Created in Splash_Load only when the screen is at least 1024 pixels wide; the worker thread
    ''' and every button handler read and write license values through it, so they depend on that
    ''' branch having run.
    ''' </summary>
    Private settings As AppSettings = Nothing
    ''' <summary>
    ''' Holds the running validation thread; it is assigned in BeginLicenseValidation and cleared at
    ''' the end of the worker, both under SyncLock (Me).
    ''' </summary>
    Private _licenseValidationThread As Thread = Nothing
    Private trialLicenseKey As String = "YOUR-TRIAL-LICENSE-KEY"
    ''' <summary>
    ''' Set True only when offline validation succeeds; the worker resets it to False at start, and
    ''' the register and purchase handlers also reset it.
    ''' </summary>
    Private bLicensePass As Boolean

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call

        Application.EnableVisualStyles()
    End Sub

    ''' <summary>
    ''' Draws the splash image stretched to the form's full width and height in place of the default
    ''' background fill.
    ''' </summary>
    Protected Overrides Sub OnPaintBackground(ByVal pevent As System.Windows.Forms.PaintEventArgs)
        pevent.Graphics.DrawImage(IMA.imaSplashScreen, New Rectangle(0, 0, Me.Width, Me.Height))

    End Sub

    Private Sub Splash_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim createdNew As Boolean
        ' The named mutex is visible to other processes, so createdNew is False when another
        ' instance already created it, and End then stops this process at once.
        Dim m As New System.Threading.Mutex(False, "SingleInstanceApp", createdNew)
        If Not createdNew Then
            'app is already running! Exit the application
            End
        End If

        'Check resolution
        Dim w As Rectangle = Screen.PrimaryScreen.Bounds


        ' On an 800-pixel-wide screen only the message is shown: settings stay Nothing and no
        ' validation starts, so the form just sits with that text.
        If w.Width < 1024 Then
            txtRegistrationStatus.Text = "Please adjust your display setting as 1024 * 768"
        Else
            settings = New AppSettings()
            settings.Load()
            BeginLicenseValidation()
        End If
    End Sub
    ''' <summary>
    ''' Each call creates a fresh thread, so validation runs off the UI thread and the splash keeps
    ''' painting; it is called from Load and again after every successful activation.
    ''' </summary>
    Private Sub BeginLicenseValidation()
        SyncLock (Me)
            _licenseValidationThread = New Thread(AddressOf LicenseValidationThread)
        End SyncLock

        _licenseValidationThread.Start()
    End Sub


    Private Sub LicenseValidationThread(ByVal param As Object)
        'Instantiate a new LicensingClient with SoftActivate Template ID.
        Dim licenseStatus As String = "NOT REGISTERED"
        Dim activationKey As String = "NOT DETECTED"
        Dim bIsRegistered As Boolean = False
        Dim bExpirationDate As DateTime = Nothing
        Dim productVersion As String

        bLicensePass = False

        ' Or (not OrElse) evaluates all three lookups; the license client is built only when none
        ' of the three stored values is empty, otherwise the status stays "NOT REGISTERED".
        If Not (String.IsNullOrEmpty(settings.GetProperty("ActivationKey")) _
            Or String.IsNullOrEmpty(settings.GetProperty("ActivationHardwareId")) _
            Or String.IsNullOrEmpty(settings.GetProperty("LicenseKey"))) Then

            Dim licensingClient As LicensingClient = _
                New LicensingClient(CreateLicenseKeyTemplate(), _
                settings.GetProperty("LicenseKey"), _
                Nothing, _
                settings.GetProperty("ActivationHardwareId"), _
                settings.GetProperty("ActivationKey"))

            'Validates offline the licensing settings.
            If (licensingClient.IsLicenseValid()) Then
                bIsRegistered = True
                bLicensePass = True
                bExpirationDate = licensingClient.LicenseExpirationDate
                'validates successfully -> the license is registered
                If (settings.GetProperty("LicenseKey") = trialLicenseKey) Then
                    ' Days remaining: an expiry 10.5 days away gives TimeSpan.Days 10, plus 1
                    ' makes 11, so a partial day counts as a whole one.
                    licenseStatus = "TRIAL (" & (1 + (bExpirationDate - DateTime.UtcNow).Days).ToString() & " days remaining)"
                Else
                    licenseStatus = "REGISTERED"
                End If
            Else
                licenseStatus = "INVALID LICENSE "
                ' The reason suffix comes from the library's status enum and is appended to
                ' "INVALID LICENSE ".
                Select Case (licensingClient.LicenseStatus)
                    Case (LICENSE_STATUS.LICENSE_INVALIDVALIDUNTILDATE)
                        licenseStatus = licenseStatus & "(expired on " & licensingClient.LicenseExpirationDate.ToString() & ")"
                    Case (LICENSE_STATUS.LICENSE_INVALIDKEY)
                        licenseStatus &= "(invalid activation key)"
                    Case (LICENSE_STATUS.LICENSE_INVALIDHARDWAREID)
                        licenseStatus &= "(invalid hardware id)"
                    Case Else
                        licenseStatus &= "(unknown reason)"
                End Select
            End If
        End If

        ' Every outcome other than a full registration, including a valid trial, an expired or
        ' invalid key and "NOT REGISTERED", becomes "Trial Version" before it reaches the UI.
        If licenseStatus <> "REGISTERED" Then
            licenseStatus = "Trial Version"
        End If
        ' Invoke marshals the update to the UI thread and blocks until it returns, because
        ' WinForms controls may only be touched from the thread that created them.
        Invoke(New SetTextBoxValueDelegate(AddressOf SetTextBoxValue), txtRegistrationStatus, licenseStatus)
        ' Only a full registration continues automatically to the database check and login; trial
        ' users must press Continue.
        If licenseStatus = "REGISTERED" Then
            Invoke(New MethodInvoker(AddressOf CloseMe))
        End If
        SyncLock (Me)
            _licenseValidationThread = Nothing
        End SyncLock
    End Sub
    ''' <summary>
    ''' Runs on the UI thread through Invoke: it records the upper-cased workstation name, builds
    ''' the Jet connection string for the database in the Database folder under the startup path,
    ''' then opens login if the database can be reached.
    ''' </summary>
    Private Sub CloseMe()
        sgWSName = Environment.GetEnvironmentVariable("COMPUTERNAME").ToUpper

        con = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source= " + Application.StartupPath + "\Database\CalteRioDB.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD"

        ' Keeps the splash on screen for three seconds; since this runs on the UI thread, the form
        ' does not respond meanwhile and the worker's Invoke waits too.
        Threading.Thread.Sleep(3000)

        If chkConnection() = True Then
            Try
                LoadLogin()
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
    End Sub

    Private Function CreateLicenseKeyTemplate() As KeyTemplate
        ' Builds the template LicensingClient uses to check keys; each validation creates a new
        ' one with the same fixed arguments.
        Return New KeyTemplate(5, 5, "YOUR_LICENSE_PUBLIC_KEY", Nothing, CType(109, Byte), CType(16, Byte), "ProductId")
    End Function

    Private Delegate Sub SetTextBoxValueDelegate(ByVal textBox As RichTextBox, ByVal value As String)


    ''' <summary>
    ''' Called on the UI thread. "REGISTERED" clears gsVersion and shows the status; any other value
    ''' sets gsVersion to "DEMO", reveals the purchase, register, continue and exit buttons and
    ''' appends a purchase prompt.
    ''' </summary>
    Public Sub SetTextBoxValue(ByVal textBox As RichTextBox, ByVal value As String)

        Dim activationForm As ActivationForm
        If value = "REGISTERED" Then

            gsVersion = ""
            textBox.Text = value
        Else
            gsVersion = "DEMO"
            txtRegistrationStatus.Visible = True
            btnPurchase.Visible = True
            btnRegisterProduct.Visible = True
            btnContinue.Visible = True
            btnExit.Visible = True


            textBox.Text = value & vbCrLf
            textBox.Text &= "You can purchase online and receive your License Key within 10 minutes."
            textBox.Text &= "The License Key unlocks this trial version and allows you to "
            textBox.Text &= "start using the full version immediately."

            ' For "NOT REGISTERED" a trial license is requested automatically, and on success the
            ' three values are saved before validation restarts, because the new worker reads them
            ' back from settings.
            If (value = "NOT REGISTERED") Then
                activationForm = New ActivationForm("Acquiring trial license...", trialLicenseKey)
                activationForm.ActivateLicense()

                If (activationForm.IsActivated) Then
                    settings.SetProperty("LicenseKey", trialLicenseKey)
                    settings.SetProperty("ActivationKey", activationForm.ActivationKey)
                    settings.SetProperty("ActivationHardwareId", activationForm.HardwareId)
                    settings.Save()

                    BeginLicenseValidation()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' ShowDialog(Me) makes the login modal and owned by the splash, so this returns only after the
    ''' login form closes.
    ''' </summary>
    Private Sub LoadLogin()

        curLogin = New frmLogin
        curLogin.ShowDialog(Me)

    End Sub
    ''' <summary>
    ''' Opens and immediately closes a connection as a reachability test; on failure it shows the
    ''' exception and falls through to the default return value False, leaving OleDBCon holding the
    ''' closed connection.
    ''' </summary>
    Public Function chkConnection() As Boolean
        Try

            OleDBCon = New OleDbConnection(con)
            OleDBCon.Open()
            OleDBCon.Close()

            Return True 'return true if database connection succeed 
        Catch ex As Exception

            MessageBox.Show(ex.ToString)

        End Try
    End Function

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Only when the dialog returns OK and activation succeeds are the entered key, activation key
    ''' and hardware id saved and validation rerun, which continues to login if the key now
    ''' validates as registered.
    ''' </summary>
    Private Sub btnRegisterProduct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegisterProduct.Click

        Dim licensingForm As LicensingForm = New LicensingForm()
        Dim activationForm As ActivationForm

        If (licensingForm.ShowDialog() = DialogResult.OK) Then
            activationForm = New ActivationForm("Activating product...", licensingForm.LicenseKey)
            activationForm.ActivateLicense()

            If (activationForm.IsActivated) Then
                settings.SetProperty("LicenseKey", licensingForm.LicenseKey)
                settings.SetProperty("ActivationKey", activationForm.ActivationKey)
                settings.SetProperty("ActivationHardwareId", activationForm.HardwareId)
                settings.Save()

                BeginLicenseValidation()
            End If
        End If
        bLicensePass = False
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' With all three values emptied, the next validation skips the license client entirely; the
    ''' status text is changed directly and no revalidation runs.
    ''' </summary>
    Private Sub btnDeleteRegistrationData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteRegistrationData.Click
        settings.SetProperty("LicenseKey", "")
        settings.SetProperty("ActivationKey", "")
        settings.SetProperty("ActivationHardwareId", "")
        settings.Save()

        txtRegistrationStatus.Text = "NOT REGISTERED"
    End Sub

    ''' <summary>
    ''' Does the same trial acquisition as the automatic "NOT REGISTERED" path in SetTextBoxValue,
    ''' but on request.
    ''' </summary>
    Private Sub btnStartTrial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartTrial.Click
        Dim activationForm As ActivationForm = New ActivationForm("Acquiring trial license...", trialLicenseKey)
        activationForm.ActivateLicense()

        If (activationForm.IsActivated) Then
            settings.SetProperty("LicenseKey", trialLicenseKey)
            settings.SetProperty("ActivationKey", activationForm.ActivationKey)
            settings.SetProperty("ActivationHardwareId", activationForm.HardwareId)
            settings.Save()

            BeginLicenseValidation()
        End If
    End Sub

    Private Sub btnPurchase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPurchase.Click
        System.Diagnostics.Process.Start("http://www.salonshop.example/shopcontent.asp?type=features")
        bLicensePass = False
    End Sub

    ''' <summary>
    ''' Same steps as CloseMe without the three-second delay; this is how trial users move on to
    ''' login.
    ''' </summary>
    Private Sub btnContinue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContinue.Click
        sgWSName = Environment.GetEnvironmentVariable("COMPUTERNAME").ToUpper

        con = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source= " + Application.StartupPath + "\Database\CalteRioDB.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD"

        If chkConnection() = True Then
            Try
                LoadLogin()
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If

    End Sub


End Class
