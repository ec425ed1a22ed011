' On load, the form wires its controls to the settings and keeps a copy of the General_Settings
' node. OK closes and keeps the edits. Cancel copies the saved node's inner XML back if it
' differs, then closes.
Namespace AddMarker
Public Class Form_Opcje
#Region "Form_Load"
    Private Sub Form_Opcje_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SpotColorManager.AttachControlHandlers(Me)
        SpotColorManager.LoadControlValues(Me)

        'Pobieram elementy konfiguracyjne
        SpotColorManager.CurrentNode = SpotColorManager.SettingsDocument.SelectSingleNode(".//General_Settings").Clone
    End Sub
#End Region

#Region "Zapisz zmiany"
    Private Sub ButtonX_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX_OK.Click
        ' Changes already written to SettingsDocument stay there.
        Me.Close()
    End Sub
#End Region

#Region "Anuluj zmiany"
    Private Sub ButtonX_Anuluj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX_Anuluj.Click
        'Przywracam poprzednie ustawienia, jeżeli były zmiany
        If SpotColorManager.SettingsDocument.SelectSingleNode(".//General_Settings").InnerXml <> SpotColorManager.CurrentNode.InnerXml Then
            ' IsInitializing is set only while the inner XML is written back.
            SpotColorManager.IsInitializing = True
            SpotColorManager.SettingsDocument.SelectSingleNode(".//General_Settings").InnerXml = SpotColorManager.CurrentNode.InnerXml
            SpotColorManager.IsInitializing = False
        End If
        Me.Close()
    End Sub
#End Region

End Class
End Namespace
