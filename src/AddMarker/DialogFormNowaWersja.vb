Namespace AddMarker
''' <summary>
''' Tells that a newer version is published; CheckVersionOnShown puts the version on ButtonX_Wykonaj.
''' </summary>
Public Class DialogFormNowaWersja
    Inherits System.Windows.Forms.Form

    Friend WithEvents ButtonX_Wykonaj As System.Windows.Forms.Button

    Public Sub New()
        Me.ButtonX_Wykonaj = New System.Windows.Forms.Button()
        Me.ButtonX_Wykonaj.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonX_Wykonaj.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonX_Wykonaj.Name = "ButtonX_Wykonaj"
        Me.AcceptButton = Me.ButtonX_Wykonaj
        Me.ClientSize = New System.Drawing.Size(360, 120)
        Me.Controls.Add(Me.ButtonX_Wykonaj)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogFormNowaWersja"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = My.Application.Info.Title
    End Sub
End Class
End Namespace
