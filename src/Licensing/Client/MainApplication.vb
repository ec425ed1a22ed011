' Manages licensing for a Windows Forms application. Before start it checks a component license.
' At startup it checks a stored authenticated license and falls back to trial bookkeeping.
' Afterwards it can license through an offline authenticated key or a floating license leased from
' a remote server. Startup fills CurrentLicense and sets the shared flags on EvaluationMonitor and
' SpotColorManager, and it fills the status label on the same MarkerForm instance that later
' becomes the main form. Floating licenses are held in _licensingClient and renewed by a daily
' timer, offline keys in _offlineAuthLicense, and CheckLicense picks between them by the saved
' UseFloatingLicense setting that the activation methods write.
Imports Infralution.Licensing.Forms
Imports Microsoft.VisualBasic.ApplicationServices
Imports Common

Namespace Licensing.Client
    ''' <summary>
    ''' The LicenseProviderAttribute names the provider that LicenseManager.Validate in Main
    ''' consults for this class.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("MyTemplate", "11.0.0.0"), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never), Global.System.ComponentModel.LicenseProviderAttribute(GetType(DEi0D7wPEaP5oxWPsf5.LicenseKeyProvider))> _
    Friend Class MainApplication
        Inherits Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase

        Private _text As String
        ''' <summary>
        ''' Instance provider used only by the offline path (ActivateUserLicense and
        ''' ValidatePermanentLicense); LicenseFilePath is already set when it is built, because
        ''' shared fields are initialized before any instance field even though that one is declared
        ''' below.
        ''' </summary>
        Private _authLicenseProvider As New Infralution.Licensing.Forms.AuthenticatedLicenseProvider("testkey2", LicenseFilePath)

        ''' <summary>
        ''' License data lives in a fixed subfolder of the machine-wide common application data
        ''' folder, and both providers use it.
        ''' </summary>
        Private Shared LicenseFilePath As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Autodesk\Navisworks Manage 2019\COM"
        ''' <summary>
        ''' Shared provider used by startup, ShowLicenseInstallDialog and background
        ''' reauthentication, with the same key and folder as the instance provider.
        ''' </summary>
        Private Shared LicenseProvider As New Infralution.Licensing.Forms.AuthenticatedLicenseProvider("testkey2", LicenseFilePath)

        Public CurrentLicense As Infralution.Licensing.Forms.AuthenticatedLicense
        ''' <summary>
        ''' Nothing means no offline key is held; being shared, this and _licensingClient are the
        ''' state HasAnyLicenseHeld and the renewal timer read.
        ''' </summary>
        Private Shared _offlineAuthLicense As Infralution.Licensing.Forms.AuthenticatedLicense
        Private Shared _licensingClient As ImpozycjonerLicenseService.FloatingLicense

        ''' <summary>
        ''' Created lazily and at most once by StartFloatingLicenseRefreshTimer.
        ''' </summary>
        Private UpdateLicenseTimer As Timer

        <Global.System.Diagnostics.DebuggerHidden()> _
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        <Global.System.STAThread()> _
        Friend Shared Sub Main(ByVal e As String())
            Global.System.Windows.Forms.Application.SetCompatibleTextRenderingDefault(Global.Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase.UseCompatibleTextRendering)
            ' Throws a LicenseException if the provider named on the class refuses, so Run below
            ' is only reached after a successful check.
            Global.System.ComponentModel.LicenseManager.Validate(GetType(MainApplication))
            AppMyServices.MyServices.Application.Run(e)
        End Sub

        Private Sub OnApplicationStartup(sender As Object, e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup

            Cursor.Current = Cursors.WaitCursor

            ' Both cultures are set to pl-PL so resource lookup and number and date formatting
            ' follow the Polish texts used throughout.
            Threading.Thread.CurrentThread.CurrentUICulture = New Globalization.CultureInfo("pl-PL")
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("pl-PL")

            My.Forms.SplashScreen1.Show()
            ' Refresh paints the splash at once, since the blocking license calls below run on
            ' this thread before it can repaint on its own.
            My.Forms.SplashScreen1.Refresh()

            System.Threading.Thread.CurrentThread.CurrentUICulture = System.Threading.Thread.CurrentThread.CurrentCulture

            ' Reads the stored license from the folder; the result may be invalid or empty, which
            ' the loop below tests.
            CurrentLicense = LicenseProvider.GetLicense()

            Infralution.Licensing.Forms.EvaluationMonitor.Licencja_Zaladowana = False
            SpotColorManager.DisplayFormat = "Sprawdzam Licencje Online"
            ' The body ends with Exit While, so it runs at most once and acts as an If that does
            ' trial bookkeeping only when the stored license is invalid.
            While Not LicenseProvider.IsValid(CurrentLicense)
                '------------ Nie znaleziona Licencja ONLINE --------------------------------------------
                SpotColorManager.DisplayFormat = "Sprawdzam Licencje Online"
                Dim TBs As New Infralution.Licensing.Forms.RegistryEvaluationMonitor("TrialEvaluation-Autodesk")
                Dim evaluationDialog As New Infralution.Licensing.Forms.EvaluationDialog
                evaluationDialog.ExtendedTrialDays = evaluationDialog.TrialDays
                ' Days recorded by the registry-backed trial monitor go into DefaultPageCount,
                ' which decides IsBusy near the end of this method.
                SpotColorManager.DefaultPageCount = TBs.DaysInUse

                ' Only on the first recorded use is the key probed, so later launches skip the
                ' network call.
                If TBs.UsageCount = 1 Then
                    Try
                        ' Authenticates a fixed key with the ExportOptions data; if the reported
                        ' AuthenticationCount is above 1 it authenticates again with a suffix,
                        ' sets _setupDone and zeroes the trial days. The key is deauthenticated
                        ' afterwards so the probe holds nothing, and any exception skips the rest
                        ' and leaves the trial values as they were.
                        Dim lic = LicenseProvider.AuthenticateKeyWithData("auhcountkey", SpotColorManager.ExportOptions)
                        If lic.AuthenticationCount > 1 Then
                            lic = LicenseProvider.AuthenticateKeyWithData("auhcountkey", SpotColorManager.ExportOptions & "reo12")
                            AppPaths.FileInstaller._setupDone = True
                            If AppPaths.FileInstaller._setupDone Then
                                evaluationDialog.TrialDays = 0
                                evaluationDialog.ExtendedTrialDays = 0
                            End If
                        End If
                        LicenseProvider.DeauthenticateLicense(lic)
                    Catch ex As Exception

                    End Try
                End If

                Exit While
            End While

            'Sprawdz licencje
            If LicenseProvider.IsValid(CurrentLicense) Then
                ' Only a valid license gets periodic reauthentication, which OnApplicationShutdown
                ' stops.
                LicenseProvider.StartBackgroundReauthentication()

                EvaluationMonitor.Licencja_Zaladowana = True
            End If

            ' This writes to the default MarkerForm instance before the main form is created.
            ' OnCreateMainForm later uses that same instance.
            My.Forms.MarkerForm.Lbl_StatusLicencji.Text = LicenseProvider.GetLicenseStatusText(CurrentLicense)
            ' The status text is copied so code elsewhere can read it without touching the form.
            EvaluationMonitor.LicencseStatus = My.Forms.MarkerForm.Lbl_StatusLicencji.Text

            ' IsBusy is cleared first so only the branches below set it. An unlicensed run at 30
            ' or more days sets it and returns; at 12 days it is set only when _setupDone is true.
            ' A valid license skips both.
            SpotColorManager.IsBusy = False
            If Not EvaluationMonitor.Licencja_Zaladowana Then
                If SpotColorManager.DefaultPageCount >= 30 Then
                    SpotColorManager.IsBusy = True
                    Exit Sub
                End If
                If AppPaths.FileInstaller._setupDone Then
                    SpotColorManager.IsBusy = True
                End If
            End If
        End Sub

        Public ReadOnly Property GetCurrentLicense As Infralution.Licensing.Forms.AuthenticatedLicense
            Get
                Return CurrentLicense
            End Get
        End Property

        Public Sub ShowLicenseInstallDialog()
            Dim installForm As New Infralution.Licensing.Forms.AuthenticatedLicenseInstallForm
            ' The dialog's returned license replaces CurrentLicense whether or not the user
            ' installed anything.
            CurrentLicense = installForm.ShowDialog(LicenseProvider, CurrentLicense)

            If LicenseProvider.IsValid(CurrentLicense) Then
                EvaluationMonitor.Licencja_Zaladowana = True
            Else
                ' On failure the trial day count is refreshed the same way startup does, so
                ' DefaultPageCount stays current.
                EvaluationMonitor.Licencja_Zaladowana = False

                Dim TBs As New Infralution.Licensing.Forms.RegistryEvaluationMonitor("TrialEvaluation-Autodesk")
                Dim evaluationDialog As New Infralution.Licensing.Forms.EvaluationDialog
                evaluationDialog.ExtendedTrialDays = evaluationDialog.TrialDays
                SpotColorManager.DefaultPageCount = TBs.DaysInUse
            End If
        End Sub


        ''' <summary>
        ''' Property which returns true if either a floating or perpetual license is installed and hence this module is unlocked
        ''' </summary>
        Public ReadOnly Property HasAnyLicenseHeld As Boolean
            Get
                ' CurrentLicense is not consulted, so a license found only by startup leaves this
                ' False.
                Return _offlineAuthLicense IsNot Nothing OrElse _licensingClient IsNot Nothing
            End Get
        End Property

        Private Sub OnApplicationShutdown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shutdown
            LicenseProvider.StopBackgroundReauthentication()
        End Sub

        ''' <summary>
        ''' Acquires a floating license from the License server
        ''' </summary>
        ''' <param name="serverAddress"></param>
        ''' <param name="serverPort"></param>
        ''' <returns></returns>
        Private Function AcquireFloatingLicense(ByVal serverAddress As String, ByVal serverPort As Integer) As ImpozycjonerLicenseService.FloatingLicense
            ' Loops until a license is obtained or the user presses Cancel on an error dialog.
            Dim license As ImpozycjonerLicenseService.FloatingLicense = Nothing
            While license Is Nothing
                Dim errorMessage As String = Nothing
                Try
                    ' connect to the licensing service
                    Dim licenseServerURI = String.Format("tcp://{0}:{1}/LicenseServer", serverAddress, serverPort)
                    ' Activator.GetObject only builds a remoting proxy; the server is first
                    ' contacted by GetLicense, so an unreachable server fails there and lands in
                    ' the general Catch. For port 8080 the URI ends in ":8080/LicenseServer".
                    Dim server = TryCast(Activator.GetObject(GetType(ImpozycjonerLicenseService.LicenseServer), licenseServerURI), ImpozycjonerLicenseService.LicenseServer)
                    ' acquire a license
                    license = server.GetLicense(Environment.MachineName)
                Catch e As ImpozycjonerLicenseService.LicenseLimitException
                    ' A server at capacity reports its seat limit, which is shown in the message.
                    errorMessage = String.Format(My.Resources.LicenseLimitMsg, e.Limit)
                Catch e As Exception
                    errorMessage = String.Format(My.Resources.LicenseServerErrorMsg, e.Message, serverAddress)
                End Try

                ' Retry repeats the loop; Cancel exits it and the function returns Nothing.
                If errorMessage IsNot Nothing AndAlso MessageBox.Show(errorMessage, My.Resources.LicenseErrorTitle, MessageBoxButtons.RetryCancel, MessageBoxIcon.Error) = Windows.Forms.DialogResult.Cancel Then
                    Exit While
                End If
            End While
            Return license
        End Function

        ''' <summary>
        ''' Attempt to set up a floating license using the given server address and port
        ''' </summary>
        ''' <param name="serverAddress"></param>
        ''' <param name="serverPort"></param>
        ''' <returns></returns>
        Public Function ActivateFloatingLicense(ByVal serverAddress As String, ByVal serverPort As Integer) As Boolean
            ' acquire a license
            _licensingClient = AcquireFloatingLicense(serverAddress, serverPort)
            ' The flag and display text are set to the failure values first and only overwritten
            ' when a license was obtained.
            Infralution.Licensing.Forms.EvaluationMonitor.Licencja_Zaladowana = False
            SpotColorManager.DisplayFormat = "Instaluj Licencje Offline False"

            If _licensingClient IsNot Nothing Then
                Infralution.Licensing.Forms.EvaluationMonitor.Licencja_Zaladowana = True
                SpotColorManager.DisplayFormat = "Instaluj Licencje Offline True"
                ' successfully installed a floating license - start a timer for periodically renewing it
                StartFloatingLicenseRefreshTimer()
                ' save the license settings so they can be reused next time
                With My.Settings
                    ' These saved values make CheckLicense and ValidateFloatingLicense reconnect
                    ' to the same server on the next run.
                    .UseFloatingLicense = True
                    .LicenseServerAddress = serverAddress
                    .LicenseServerPort = serverPort
                    .Save()
                End With
            End If
            Return _licensingClient IsNot Nothing
        End Function


        ''' <summary>
        ''' Release the floating license
        ''' </summary>
        Private Sub ReleaseFloatingLicense()

            If _licensingClient IsNot Nothing Then
                Try
                    ' Any failure to release is ignored, and the field keeps its reference
                    ' afterwards.
                    _licensingClient.Release()
                Catch
                End Try
            End If
        End Sub


        Public Function ActivateUserLicense() As Boolean
            Dim installForm As New Infralution.Licensing.Forms.AuthenticatedLicenseInstallForm
            Infralution.Licensing.Forms.EvaluationMonitor.Licencja_Zaladowana = False

            ' The current offline license is passed in and replaced by whatever the dialog
            ' returns; success is judged by it being non-null, not by IsValid.
            _offlineAuthLicense = installForm.ShowDialog(_authLicenseProvider, _offlineAuthLicense)
            SpotColorManager.DisplayFormat = "Instaluj Licencje Offline False"

            If _offlineAuthLicense IsNot Nothing Then
                Infralution.Licensing.Forms.EvaluationMonitor.Licencja_Zaladowana = True
                SpotColorManager.DisplayFormat = "Sprawdzam Licencje Online"

                ' save the license settings so they can be reused next time
                With My.Settings
                    ' Clearing the floating flag routes later CheckLicense calls to
                    ' ValidatePermanentLicense.
                    .UseFloatingLicense = False
                    .Save()
                End With
            End If
            Return _offlineAuthLicense IsNot Nothing
        End Function


        ''' <summary>
        ''' Start a timer which periodically renews our floating license
        ''' </summary>
        Private Sub StartFloatingLicenseRefreshTimer()
            If UpdateLicenseTimer Is Nothing Then
                UpdateLicenseTimer = New Timer()
                ' 24 * 60 * 60 * 1000 = 86,400,000 ms, one day, well inside the Integer range.
                UpdateLicenseTimer.Interval = 24 * 60 * 60 * 1000
                ' The Tick event belongs to the Windows Forms timer, so renewals run on the UI
                ' thread between messages.
                AddHandler UpdateLicenseTimer.Tick, AddressOf TickerZegarkowy
                UpdateLicenseTimer.Start()
            End If
        End Sub


        ''' <summary>
        ''' Daily handler: renews the floating lease, and if renewal throws it drops the client and
        ''' tries a fresh lease from the saved server, exiting the application when that fails or is
        ''' cancelled.
        ''' </summary>
        Private Sub TickerZegarkowy(ByVal sender As Object, ByVal e As EventArgs)
            If _licensingClient IsNot Nothing Then
                Try
                    ' must renew the license to ensure it doesn't time out
                    _licensingClient.Renew()
                Catch
                    ' renew didnt work - try to acquire a new license, otherwise end the application
                    _licensingClient = Nothing
                    ' The existing timer is kept because StartFloatingLicenseRefreshTimer does
                    ' nothing once one exists.
                    If Not ValidateFloatingLicense() Then
                        Application.Exit()
                    End If
                End Try
            End If
        End Sub

        Private Function ValidatePermanentLicense() As Boolean

            If _offlineAuthLicense Is Nothing Then
                ' The stored license is loaded only once, then reused on later calls.
                _offlineAuthLicense = _authLicenseProvider.GetLicense()
            End If

            ' Validity is checked on every call, even for a license already in memory.
            Return _authLicenseProvider.IsValid(_offlineAuthLicense)
        End Function

        Private Function ValidateFloatingLicense() As Boolean

            With My.Settings

                ' With no saved server address it returns False without showing any dialog; with a
                ' live client it returns True without contacting the server.
                If _licensingClient Is Nothing AndAlso Not String.IsNullOrEmpty(.LicenseServerAddress) Then
                    _licensingClient = AcquireFloatingLicense(.LicenseServerAddress, .LicenseServerPort)
                    If _licensingClient IsNot Nothing Then
                        StartFloatingLicenseRefreshTimer()
                    End If
                End If
            End With

            Return _licensingClient IsNot Nothing

        End Function


        Public Function CheckLicense() As Boolean
            ' The setting saved by the two activation methods chooses which kind of license is
            ' checked.
            If My.Settings.UseFloatingLicense Then
                SpotColorManager.DisplayFormat = "Instaluj Licencje Offline True"
                Return ValidateFloatingLicense()
            Else
                SpotColorManager.DisplayFormat = "Sprawdzam Licencje Online"
                Return ValidatePermanentLicense()
            End If
        End Function

        <Global.System.Diagnostics.DebuggerStepThrough()> _
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            ' A second launch hands its command line to the running instance instead of starting
            ' another one.
            Me.IsSingleInstance = True
            Me.EnableVisualStyles = True
            ' Settings changed by the activation methods are also written on exit, besides their
            ' explicit Save calls.
            Me.SaveMySettingsOnExit = True
            ' Closing MarkerForm ends the application even if other forms are still open.
            Me.ShutdownStyle = Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        <Global.System.Diagnostics.DebuggerStepThrough()> _
        Protected Overrides Sub OnCreateMainForm()
            ' The default MarkerForm instance is used, the same one whose status label Startup
            ' filled.
            Me.MainForm = My.Forms.MarkerForm
        End Sub

        <Global.System.Diagnostics.DebuggerStepThrough()> _
        Protected Overrides Function OnInitialize(ByVal commandLineArgs As Global.System.Collections.ObjectModel.ReadOnlyCollection(Of String)) As Boolean
            ' A minimum display time of zero means the splash never holds back the main form.
            Me.MinimumSplashScreenDisplayTime = 0
            Return MyBase.OnInitialize(commandLineArgs)
        End Function

    End Class
End Namespace
