Imports System.IO
Imports Infralution.Licensing.Forms

Namespace AddMarker
Public Class Form_OProgramie
    Private Sub Form_OProgramie_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label1.Text = My.Resources.LocalizedStrings.txtLicencja & "AddMarker (" & My.Application.Info.Version.ToString & "), "
        LabelX1.Text = "Site: http://www.vendor-site.example"

        Try
            ' The license text is read only if the file is in the startup folder; a missing or
            ' unreadable file leaves the box with its designer content and the form still opens.
            If File.Exists(Application.StartupPath & "\Licencja.rtf") = True Then
                RichTextBox1.LoadFile(Application.StartupPath & "\Licencja.rtf", RichTextBoxStreamType.RichText)
            End If
        Catch ex As Exception

        End Try

        Label_Copyright.Text = "Copyright: " & My.Application.Info.Copyright
        ' The licensee line is hidden when EvaluationMonitor.Lic_User is empty, so no bare caption
        ' ending in a colon is shown.
        If EvaluationMonitor.Lic_User <> "" Then
            Label_user.Text = My.Resources.LocalizedStrings.txtLicencjobiorca & ": " & EvaluationMonitor.Lic_User
            Label_user.Visible = True
        Else
            Label_user.Visible = False
        End If

        btn_OK.Select()
    End Sub

    Private Sub btn_OK_Click(sender As System.Object, e As System.EventArgs) Handles btn_OK.Click
        Me.Close()
    End Sub

    Private Sub LabelX1_Click(sender As System.Object, e As System.EventArgs) Handles LabelX1.Click
        ' The caption begins with a word before the address, so the address is taken from its
        ' "http://" on.
        System.Diagnostics.Process.Start(Mid(LabelX1.Text, InStr(LabelX1.Text, "http://")))
    End Sub

    Private Sub Form_OProgramie_Shown(sender As System.Object, e As System.EventArgs) Handles Me.Shown
    End Sub

    Private Sub btn_OK_Click_1(sender As System.Object, e As System.EventArgs) Handles btn_OK.Click
        Me.Close()
    End Sub
End Class
End Namespace
