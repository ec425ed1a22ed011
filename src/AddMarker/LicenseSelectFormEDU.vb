' The form pre-fills a license server address and port from saved settings, then offers three
' choices: request a floating license from that server, switch to a user license and close, or
' just close. The OK handler rejects a blank address before calling floating-license activation,
' and shows a wait cursor only during that call.
Imports Infralution.Licensing

Namespace AddMarker
Public Class LicenseSelectFormEDU

    Public Sub New()
        Me.InitializeComponent()

        Dim settings As My.MySettings = My.MySettings.Default
        Me.serverAddressText.Text = settings.LicenseServerAddress
        ' NumericUpDown throws if the saved port falls outside the control's Minimum and Maximum,
        ' so the setting must fit its bounds.
        Me.serverPortUpDown.Value = settings.LicenseServerPort


        settings = Nothing ' release the instance since we won't use it any longer
    End Sub


    Protected Overrides Sub OnClosing(e As System.ComponentModel.CancelEventArgs)
        MyBase.OnClosing(e)

    End Sub

    Protected Overrides Sub OnClosed(e As EventArgs)
        MyBase.OnClosed(e)

    End Sub


    Private Sub groupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub


    Private Sub okButtonX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okButton2.Click
        ' Trimming makes an address of only spaces count as empty, for example "   " gives length
        ' 0 and shows the error.
        If Me.serverAddressText.Text.Trim().Length = 0 Then
            MessageBox.Show(My.Resources.NullServerAddressMsg, My.Resources.LicenseErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Me.Cursor = Cursors.WaitCursor

            ' try to activate the local license
            AppMyServices.MyServices.Application.ActivateFloatingLicense(Me.serverAddressText.Text, Convert.ToInt32(Me.serverPortUpDown.Value))

            Me.Cursor = Cursors.Default
        End If

    End Sub


    Private Sub pricingPageLinkLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        AppMyServices.MyServices.Application.ActivateUserLicense()
        Me.Close()


    End Sub

    Private Sub LicenseManagerSelectForm_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown


    End Sub

    Private Sub ButtonEgzamin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEgzamin.Click

        ' The form closes after this call whatever the activation result.
        AppMyServices.MyServices.Application.ActivateUserLicense()


        Me.Close()
    End Sub

    ''' <summary>
    ''' Cancelling only closes the form and requests no activation.
    ''' </summary>
    Private Sub formCancelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles formCancelButton.Click


        Me.Close()

    End Sub

End Class
End Namespace
