' A dialog for choosing one of ten marker slots, editing that slot's note, and saving or loading
' the slot's settings as its own XML file. The radio buttons write the chosen slot digit into the
' Nr_Kolorow_SB node of the shared Xml_Dokumenty, and both the save and open buttons read it back
' from there. Saving writes SettingsDocument to Marker_N.xml, then stores the note in
' Xml_Dokumenty and rewrites Settings.xml. Opening loads Marker_N.xml into SettingsDocument, adds
' any missing elements with defaults, and refreshes MarkerForm.
Imports System.Xml
Imports Common

Namespace AddMarker
Public Class Form_Ustawienia
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Language_XML.checklanguage(Me)
    End Sub

    ''' <summary>
    ''' This runs for the button being unchecked as well as the one being checked, and only the
    ''' checked one acts. The slot is the last character of the button's name, so Rb7 gives slot
    ''' "7"; this works only while every name ends in a single digit.
    ''' </summary>
    Private Sub Rb_CheckedChanged(sender As Object, e As EventArgs) Handles Rb3.CheckedChanged, Rb4.CheckedChanged, Rb2.CheckedChanged, Rb0.CheckedChanged, Rb9.CheckedChanged, Rb8.CheckedChanged, Rb7.CheckedChanged, Rb6.CheckedChanged, Rb5.CheckedChanged, Rb1.CheckedChanged
        If sender.Checked = True Then
            SpotColorManager.Xml_Dokumenty.SelectSingleNode(".//Nr_Kolorow_SB").InnerText = Microsoft.VisualBasic.Right(sender.Name, 1)  'Ustawiam Numer zatwierdzonego Koloru
            Dim Nr As Integer = SpotColorManager.Xml_Dokumenty.SelectSingleNode(".//Nr_Kolorow_SB").InnerText

            ' Captions are 1-based: slot 7 is shown as 8.
            ButtonOpen.Text = My.Resources.Open_Marker & (Nr + 1)
            ButtonSave.Text = My.Resources.Save & (Nr + 1)
            ' The note for slot Nr is the Nr-th child of Colors, so Colors needs at least ten
            ' children for all the buttons to work.
            tb_Note.Text = SpotColorManager.Xml_Dokumenty.SelectSingleNode(".//Colors").ChildNodes(Nr).InnerText
            tb_Note.Refresh()
        End If
    End Sub

    Private Sub ButtonSave_Click(sender As Object, e As EventArgs) Handles ButtonSave.Click
        If MsgBox(My.Resources.Ustawienia_Note_Save, vbQuestion + vbYesNo, Me.Name) = MsgBoxResult.Yes Then
            Dim Nr As Integer = SpotColorManager.Xml_Dokumenty.SelectSingleNode(".//Nr_Kolorow_SB").InnerText
            ' An existing file for the slot, such as Marker_3.xml, is overwritten.
            Using writer As New Xml.XmlTextWriter(SpotColorManager.AppDataFolder & "\Marker_" & Nr & ".xml", System.Text.Encoding.UTF8)
                writer.Formatting = Xml.Formatting.Indented
                writer.WriteStartDocument()
                ' Here and below only the root element is written: WriteStartDocument writes the declaration.
                writer.WriteRaw(SpotColorManager.SettingsDocument.DocumentElement.OuterXml)
            End Using
            ' The note goes into Xml_Dokumenty only after the marker file is written. Rewriting
            ' Settings.xml then keeps both the note and the selected slot number.
            SpotColorManager.Xml_Dokumenty.SelectSingleNode(".//Colors").ChildNodes(Nr).InnerText = tb_Note.Text
            Using writer As New Xml.XmlTextWriter(SpotColorManager.AppDataFolder & "\Settings.xml", System.Text.Encoding.UTF8)
                writer.Formatting = Xml.Formatting.Indented
                writer.WriteStartDocument()
                writer.WriteRaw(SpotColorManager.Xml_Dokumenty.DocumentElement.OuterXml)
            End Using
            ' The main form's Save caption also shows the 1-based slot number.
            MarkerForm.ButtonSave.Text = My.Resources.Save & (CInt(SpotColorManager.Xml_Dokumenty.SelectSingleNode(".//Nr_Kolorow_SB").InnerText) + 1) & My.Resources.Colors
            Me.Close()
        End If
    End Sub

    Private Sub ButtonOpen_Click(sender As Object, e As EventArgs) Handles ButtonOpen.Click
        ' FileMode.Open throws if this slot has never been saved: that is reported and nothing
        ' is opened.
        Try
            Using fs As New System.IO.FileStream(SpotColorManager.AppDataFolder & "\Marker_" & SpotColorManager.Xml_Dokumenty.SelectSingleNode(".//Nr_Kolorow_SB").InnerText & ".xml",
                             IO.FileMode.Open,
                             IO.FileAccess.Read)
                ' Load replaces the whole of SettingsDocument with the slot's file.
                SpotColorManager.SettingsDocument.Load(fs)
            End Using
        Catch ex As IO.FileNotFoundException
            SpotColorManager.NaszMsgBox(ex.Message, StringResources.StringTable.GetString(20754), "", "", StringResources.StringTable.GetString(11348), "!"c, False)
            Exit Sub
        End Try
        ' Files written before these elements existed get them added with default values. This
        ' needs /Marker/Ustawienia to exist, or AppendChild is called on Nothing.
        If SpotColorManager.SettingsDocument.SelectSingleNode(".//" & My.Resources.Unit) Is Nothing Then
            Dim Node2 As XmlNode = SpotColorManager.SettingsDocument.CreateElement(My.Resources.Unit)
            SpotColorManager.SettingsDocument.SelectSingleNode("/Marker/Ustawienia").AppendChild(Node2)
            SpotColorManager.SettingsDocument.SelectSingleNode(".//" & My.Resources.Unit).InnerText = False
        End If
        If SpotColorManager.SettingsDocument.SelectSingleNode(".//Width") Is Nothing Then
            Dim Node2 As XmlNode = SpotColorManager.SettingsDocument.CreateElement("Width")
            SpotColorManager.SettingsDocument.SelectSingleNode("/Marker/Ustawienia").AppendChild(Node2)
            ' The default is stored as the literal text "0,1", with a comma.
            SpotColorManager.SettingsDocument.SelectSingleNode(".//Width").InnerText = "0,1"
        End If
        If SpotColorManager.SettingsDocument.SelectSingleNode(".//Width1") Is Nothing Then
            Dim Node2 As XmlNode = SpotColorManager.SettingsDocument.CreateElement("Width1")
            SpotColorManager.SettingsDocument.SelectSingleNode("/Marker/Ustawienia").AppendChild(Node2)
            SpotColorManager.SettingsDocument.SelectSingleNode(".//Width1").InnerText = "0,1"
        End If
        If SpotColorManager.SettingsDocument.SelectSingleNode(".//CS") Is Nothing Then
            Dim Node2 As XmlNode = SpotColorManager.SettingsDocument.CreateElement("CS")
            SpotColorManager.SettingsDocument.SelectSingleNode("/Marker/Ustawienia").AppendChild(Node2)
            SpotColorManager.SettingsDocument.SelectSingleNode(".//CS").InnerText = False
        End If
        MarkerForm.ButtonSave.Text = My.Resources.Save & (CInt(SpotColorManager.Xml_Dokumenty.SelectSingleNode(".//Nr_Kolorow_SB").InnerText) + 1) & My.Resources.Colors
        ' The controls and the marks' colours (TabColors) take the loaded slot's values.
        MarkerForm.PrzywrocWartosciKontrolek()
        MarkerForm.Narysuj_podglad()
    End Sub

    Private Sub ButtonAnuluj_Click(sender As Object, e As EventArgs) Handles ButtonAnuluj.Click
        ' Cancel writes no file, but a slot picked with a radio button stays set in Xml_Dokumenty
        ' in memory.
        Me.Close()
    End Sub
End Class
End Namespace
