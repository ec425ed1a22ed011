Imports System.Reflection

' The main form's own jobs that need no document: viewer zoom, Esc, About, the new-version check.
Public Class MainFormTests
    ' Raises a control's event as Windows Forms does, through its protected On<Event> method.
    Friend Shared Sub Raise(control As Control, method As String, e As EventArgs)
        control.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(control, {e})
    End Sub

    <Fact>
    Public Sub ZoomButtonsDriveTheViewer()
        Using form As New MarkerForm
            form.btn_ZoomPlus30.PerformClick()
            Assert.Equal(1.3F, CSng(form.Viewer.ZoomPercent), 3)
            form.btn_ZoomMinus30.PerformClick()
            Assert.Equal(0.91F, CSng(form.Viewer.ZoomPercent), 3)
            form.btn_ViewerSzerokosc.PerformClick()
            Assert.Equal(1, CInt(form.Viewer.ZoomMode))
            Assert.Equal(10, form.Viewer.CursorMode)
        End Using
    End Sub

    <Fact>
    Public Sub EscapeAsksAndYesStopsTheRun()
        Using form As New MarkerForm
            Dim asked As String = Nothing
            StartTests.AnswerNextDialog(Sub(f)
                                            asked = f.Text
                                            f.DialogResult = DialogResult.Yes
                                        End Sub)
            Raise(form, "OnKeyDown", New KeyEventArgs(Keys.Escape))
            Assert.Equal(My.Resources.LocalizedStrings.txtKomunikat, asked)
            Assert.True(SpotColorManager.AbortRequested)
            Raise(form, "OnKeyDown", New KeyEventArgs(Keys.Enter))
            Assert.True(SpotColorManager.AbortRequested)
        End Using
    End Sub

    <Fact>
    Public Sub AboutButtonShowsVersion()
        Using form As New MarkerForm
            Dim label As String = Nothing
            StartTests.AnswerNextDialog(Sub(f) label = CType(f, Form_OProgramie).Label1.Text)
            Raise(form.ButtonProgram, "OnClick", EventArgs.Empty)
            Assert.Contains(GetType(MarkerForm).Assembly.GetName().Version.ToString, label)
        End Using
    End Sub

    <Fact>
    Public Sub NewerPublishedVersionIsOfferedOnShown()
        Dim offered As New List(Of String)
        Using form As New MarkerForm, answer As New Timer With {.Interval = 100, .Enabled = True} ' closes each offer shown
            AddHandler answer.Tick, Sub()
                                        Dim d = Application.OpenForms.OfType(Of DialogFormNowaWersja).FirstOrDefault(Function(x) x.Visible)
                                        If d IsNot Nothing Then offered.Add(d.ButtonX_Wykonaj.Text) : d.Close()
                                    End Sub
            For Each published In {"0.99.0.0", "99.0.0.0"} ' 0.99 is older than this build (1.0.0.0): not offered
                GetType(MarkerForm).GetField("_latestVersion", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(form, published)
                Raise(form, "OnShown", EventArgs.Empty)
            Next
        End Using
        Assert.Equal({"Pobierz najnowszą wersję 99.0.0.0."}, offered)
    End Sub

    ' The activation dialog reads the licence-server settings in its constructor; their names are hidden strings.
    <Fact>
    Public Sub ActivationButtonReachesTheDialogUpToItsHiddenSettingNames()
        Using form As New MarkerForm
            Dim stopped = Assert.Throws(Of TargetInvocationException)(Sub() Raise(form.ButtonAktywacja, "OnClick", EventArgs.Empty))
            Assert.Contains("S8964", stopped.InnerException.ToString)
        End Using
    End Sub
End Class
