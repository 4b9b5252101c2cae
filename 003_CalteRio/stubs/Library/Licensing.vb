' Stand-in for the SoftActivate.Licensing licence library and its activation server, which are
' not here. Written from Splash.vb's calls. It always refuses: no licence key validates
' (IsLicenseValid is False, LicenseStatus LICENSE_INVALIDKEY) and no activation succeeds
' (IsActivated is False), so the program stays a trial. AppSettings keeps the licence key and
' the activation key and hardware id in a file under the user's application data.
Imports System.IO

Namespace SoftActivate.Licensing

    Public Enum LICENSE_STATUS
        LICENSE_INVALIDKEY
        LICENSE_INVALIDHARDWAREID
        LICENSE_INVALIDVALIDUNTILDATE
    End Enum

    ' The shape of a licence key and the public key that signs it; no key is checked against it here.
    Public Class KeyTemplate
        Public Sub New(ByVal groups As Integer, ByVal charsPerGroup As Integer, ByVal publicKey As String, _
                       ByVal privateKey As String, ByVal signatureBits As Byte, ByVal dataBits As Byte, _
                       ByVal validationField As String)
        End Sub
    End Class

    Public Class LicensingClient
        Public Sub New(ByVal template As KeyTemplate, ByVal licenseKey As String, ByVal validationData As Object, _
                       ByVal hardwareId As String, ByVal activationKey As String)
        End Sub

        ' No key validates here.
        Public Function IsLicenseValid() As Boolean
            Return False
        End Function

        Public ReadOnly Property LicenseStatus() As LICENSE_STATUS
            Get
                Return LICENSE_STATUS.LICENSE_INVALIDKEY
            End Get
        End Property

        ' A refused licence runs until no date.
        Public ReadOnly Property LicenseExpirationDate() As DateTime
            Get
                Return DateTime.MinValue
            End Get
        End Property
    End Class

    ' Asks the activation server to activate a key, and shows its answer: always a refusal.
    Public Class ActivationForm
        Inherits Form

        Public Sub New(ByVal caption As String, ByVal licenseKey As String)
            Text = caption
            FormBorderStyle = FormBorderStyle.FixedDialog
            StartPosition = FormStartPosition.CenterScreen
            MinimizeBox = False
            MaximizeBox = False
            ClientSize = New Size(380, 120)
            Dim lbl As New Label()
            lbl.SetBounds(12, 12, 356, 60)
            lbl.Text = "The license key " & licenseKey & " was not activated: the key is not valid."
            Dim btnOK As New Button()
            btnOK.SetBounds(292, 84, 76, 26)
            btnOK.Text = "OK"
            btnOK.DialogResult = DialogResult.OK
            Controls.Add(lbl)
            Controls.Add(btnOK)
            AcceptButton = btnOK
        End Sub

        Public Sub ActivateLicense()
            ShowDialog()
        End Sub

        Public ReadOnly Property IsActivated() As Boolean
            Get
                Return False
            End Get
        End Property

        Public ReadOnly Property ActivationKey() As String
            Get
                Return ""
            End Get
        End Property

        Public ReadOnly Property HardwareId() As String
            Get
                Return ""
            End Get
        End Property
    End Class

    ' Takes a licence key: OK or Cancel.
    Public Class LicensingForm
        Inherits Form

        Private ReadOnly txtKey As New TextBox()

        Public Sub New()
            Text = "Register"
            FormBorderStyle = FormBorderStyle.FixedDialog
            StartPosition = FormStartPosition.CenterScreen
            MinimizeBox = False
            MaximizeBox = False
            ClientSize = New Size(380, 110)
            Dim lbl As New Label()
            lbl.SetBounds(12, 12, 356, 20)
            lbl.Text = "License Key:"
            txtKey.SetBounds(12, 36, 356, 22)
            Dim btnOK As New Button()
            btnOK.SetBounds(210, 74, 76, 26)
            btnOK.Text = "OK"
            btnOK.DialogResult = DialogResult.OK
            Dim btnCancel As New Button()
            btnCancel.SetBounds(292, 74, 76, 26)
            btnCancel.Text = "Cancel"
            btnCancel.DialogResult = DialogResult.Cancel
            Controls.AddRange(New Control() {lbl, txtKey, btnOK, btnCancel})
            AcceptButton = btnOK
            CancelButton = btnCancel
        End Sub

        Public ReadOnly Property LicenseKey() As String
            Get
                Return Trim(txtKey.Text)
            End Get
        End Property
    End Class

    ' Named values kept as "name=value" lines in a file under the user's application data.
    Public Class AppSettings
        Private ReadOnly values As New Dictionary(Of String, String)
        Private ReadOnly fileName As String = Path.Combine(Path.Combine( _
            Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Licensing"), _
            Path.GetFileNameWithoutExtension(Application.ExecutablePath) & ".settings")

        Public Sub Load()
            values.Clear()
            If Not File.Exists(fileName) Then Return
            For Each line As String In File.ReadAllLines(fileName)
                Dim i As Integer = line.IndexOf("="c)
                If i > 0 Then values(line.Substring(0, i)) = line.Substring(i + 1)
            Next
        End Sub

        Public Sub Save()
            Directory.CreateDirectory(Path.GetDirectoryName(fileName))
            Dim lines As New List(Of String)
            For Each kv As KeyValuePair(Of String, String) In values
                lines.Add(kv.Key & "=" & kv.Value)
            Next
            File.WriteAllLines(fileName, lines.ToArray())
        End Sub

        Public Function GetProperty(ByVal name As String) As String
            Dim value As String = Nothing
            If values.TryGetValue(name, value) Then Return value
            Return ""
        End Function

        Public Sub SetProperty(ByVal name As String, ByVal value As String)
            values(name) = value
        End Sub
    End Class

End Namespace
