Namespace AddMarker
''' <summary>
''' Start-up screen: the program's picture and a progress bar that InitializeWorkspace fills.
''' </summary>
Public Class SplashScreen1
    Inherits System.Windows.Forms.Form

    Friend WithEvents ProgressBarAdv1 As Syncfusion.Windows.Forms.Tools.ProgressBarAdv

    Public Sub New()
        Me.ProgressBarAdv1 = New Syncfusion.Windows.Forms.Tools.ProgressBarAdv()
        Me.ProgressBarAdv1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBarAdv1.Name = "ProgressBarAdv1"
        Me.BackgroundImage = Global.My.Resources.Resources.splash_skreen_marker
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(480, 300)
        Me.Controls.Add(Me.ProgressBarAdv1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "SplashScreen1"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
    End Sub
End Class
End Namespace
