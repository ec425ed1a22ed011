Imports System.Reflection
Imports Microsoft.Win32
Imports Infralution.Licensing.Forms
Imports Licensing.Client

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' The start: Main's licence provider, then MainApplication's licence and trial check, then activation.
Public Class StartTests
    Private Const TrialKey As String = "Software\Evaluation\TrialEvaluation-Autodesk"

    ' Runs MainApplication's Startup handler, as the application framework does on Run.
    Friend Shared Sub RunStartupCheck(Optional firstUse As String = Nothing)
        Registry.CurrentUser.DeleteSubKeyTree(TrialKey, False)
        If firstUse IsNot Nothing Then Registry.CurrentUser.CreateSubKey(TrialKey).SetValue("FirstUse", firstUse)
        Dim app = AppMyServices.MyServices.Application
        GetType(MainApplication).GetMethod("OnApplicationStartup", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, {app, New ApplicationServices.StartupEventArgs(New ObjectModel.ReadOnlyCollection(Of String)({}))})
        My.Forms.SplashScreen1.Close()
    End Sub

    ' Answers the next modal dialog: fill is called with the dialog, then it is closed.
    Friend Shared Sub AnswerNextDialog(fill As Action(Of Form))
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim f = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal AndAlso x.Visible)
                               If f Is Nothing Then Return
                               t.Stop()
                               fill(f)
                               If f.Visible Then f.Close()
                           End Sub
        t.Start()
    End Sub

    <Fact>
    Public Sub MainsLicenceProviderGrantsOnlyTheApplication()
        ComponentModel.LicenseManager.Validate(GetType(MainApplication))
        Assert.Null(New DEi0D7wPEaP5oxWPsf5.LicenseKeyProvider().GetLicense(ComponentModel.LicenseManager.CurrentContext, GetType(MarkerForm), Nothing, False))
    End Sub

    <Fact>
    Public Sub TrialStartIsNotBusyAndShowsNoLicence()
        RunStartupCheck()
        Assert.False(EvaluationMonitor.Licencja_Zaladowana)
        Assert.False(SpotColorManager.IsBusy)
        Assert.Equal(0, SpotColorManager.DefaultPageCount)
        Assert.Equal("Brak licencji", My.Forms.MarkerForm.Lbl_StatusLicencji.Text)
    End Sub

    <Fact>
    Public Sub TrialPastDay30IsBusy()
        RunStartupCheck(Date.Today.AddDays(-30).ToString("yyyy-MM-dd"))
        Assert.Equal(30, SpotColorManager.DefaultPageCount)
        Assert.True(SpotColorManager.IsBusy)
        Registry.CurrentUser.DeleteSubKeyTree(TrialKey, False)
    End Sub

    <Fact>
    Public Sub RefusedFloatingLicenceLeavesProgramUnlicensed()
        Dim port = New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        port.Start()
        Dim free = CType(port.LocalEndpoint, Net.IPEndPoint).Port
        port.Stop()
        Dim shown As String = Nothing
        AnswerNextDialog(Sub(f) shown = f.Text)
        Assert.False(AppMyServices.MyServices.Application.ActivateFloatingLicense("127.0.0.1", free))
        Assert.Equal(My.Resources.Resources.LicenseErrorTitle, shown)
        Assert.False(EvaluationMonitor.Licencja_Zaladowana)
        Assert.False(AppMyServices.MyServices.Application.HasAnyLicenseHeld)
    End Sub

    <Fact>
    Public Sub TypedUserKeyIsRefused()
        AnswerNextDialog(Sub(f)
                             Dim form = CType(f, AuthenticatedLicenseInstallForm)
                             form.KeyBox.Text = "ABCD-1234-EFGH-5678"
                             form.OkBtn.PerformClick()
                         End Sub)
        Assert.False(AppMyServices.MyServices.Application.ActivateUserLicense())
        Assert.False(EvaluationMonitor.Licencja_Zaladowana)
    End Sub
End Class
