' Stand-in for the Infralution licensing library (Infralution.Licensing.Forms; Infralution.Licensing, which the
' program only imports, exists as its parent): the licence provider, licence, install form, evaluation monitor
' and dialog, as far as the program calls them.
' No licence can be had here: no licence file is valid and the licence server refuses every key.
Namespace Infralution.Licensing.Forms
    Public Class AuthenticatedLicense
        Public ReadOnly Property AuthenticationCount As Integer
    End Class

    Public Class AuthenticatedLicenseProvider
        Public Sub New(key As String, licenseFilePath As String)
        End Sub

        ' A licence file could only be checked with the vendor's signing key, which is not here,
        ' so no file gives a licence.
        Public Function GetLicense() As AuthenticatedLicense
            Return Nothing
        End Function

        Public Function IsValid(license As AuthenticatedLicense) As Boolean
            Return False
        End Function

        ' There is no licence server to authenticate with.
        Public Function AuthenticateKeyWithData(key As String, data As String) As AuthenticatedLicense
            Throw New ApplicationException("Serwer licencji jest niedostępny: klucz nie został uwierzytelniony.")
        End Function

        Public Sub DeauthenticateLicense(license As AuthenticatedLicense)
        End Sub

        Public Sub StartBackgroundReauthentication()
        End Sub

        Public Sub StopBackgroundReauthentication()
        End Sub

        Public Function GetLicenseStatusText(license As AuthenticatedLicense) As String
            Return If(license Is Nothing, "Brak licencji", "Licencja nieważna")
        End Function
    End Class

    ' A modal dialog where a key is typed; OK hands it to the provider, Cancel keeps the licence given.
    Public Class AuthenticatedLicenseInstallForm
        Inherits Form

        Public ReadOnly KeyBox As New TextBox With {.Left = 12, .Top = 12, .Width = 260}
        Public ReadOnly OkBtn As New Button With {.Text = "OK", .Left = 116, .Top = 40}
        Public ReadOnly CancelBtn As New Button With {.Text = "Anuluj", .Left = 197, .Top = 40, .DialogResult = DialogResult.Cancel}
        Public ReadOnly StatusLabel As New Label With {.Left = 12, .Top = 70, .Width = 260, .Height = 40}
        Private _provider As AuthenticatedLicenseProvider
        Private _license As AuthenticatedLicense

        Public Sub New()
            Text = "Instalacja licencji"
            ClientSize = New Size(284, 115)
            FormBorderStyle = FormBorderStyle.FixedDialog
            Controls.AddRange({KeyBox, OkBtn, CancelBtn, StatusLabel})
            AcceptButton = OkBtn
            CancelButton = CancelBtn
            AddHandler OkBtn.Click, AddressOf OkBtn_Click
        End Sub

        Public Overloads Function ShowDialog(provider As AuthenticatedLicenseProvider, license As AuthenticatedLicense) As AuthenticatedLicense
            _provider = provider
            _license = license
            ShowDialog()
            Return _license
        End Function

        ' A refused key is reported in the dialog and leaves the licence as it was.
        Private Sub OkBtn_Click(sender As Object, e As EventArgs)
            Try
                _license = _provider.AuthenticateKeyWithData(KeyBox.Text, Environment.MachineName)
                DialogResult = DialogResult.OK
            Catch ex As Exception
                StatusLabel.Text = ex.Message
            End Try
        End Sub
    End Class

    Public Class EvaluationMonitor
        Public Shared Licencja_Zaladowana As Boolean
        Public Shared LicencseStatus As String
        Public Shared Lic_User As String = ""
    End Class

    ' Keeps the first-use date and the use count in HKCU\Software\Evaluation\<productId>;
    ' each construction counts one use.
    Public Class RegistryEvaluationMonitor
        Inherits EvaluationMonitor

        Private _firstUse As Date

        Public ReadOnly Property UsageCount As Integer

        Public Sub New(productId As String)
            Using key = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Evaluation\" & productId)
                Dim firstUse = CStr(key.GetValue("FirstUse", Date.Today.ToString("yyyy-MM-dd")))
                _firstUse = Date.ParseExact(firstUse, "yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture)
                _UsageCount = CInt(key.GetValue("UsageCount", 0)) + 1
                key.SetValue("FirstUse", firstUse)
                key.SetValue("UsageCount", _UsageCount)
            End Using
        End Sub

        Public ReadOnly Property DaysInUse As Integer
            Get
                Return (Date.Today - _firstUse).Days
            End Get
        End Property
    End Class

    ' Holds the trial lengths; the program never shows it.
    Public Class EvaluationDialog
        Public Property TrialDays As Integer = 30
        Public Property ExtendedTrialDays As Integer
    End Class
End Namespace
