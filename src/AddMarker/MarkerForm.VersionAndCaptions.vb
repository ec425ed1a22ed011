' Downloads a one-line version file from one of two sources into the application data folder,
' keeps its last line as the latest version and deletes the file. When the form is shown, that
' string is compared with the running assembly version to offer a download dialog. Saved settings
' are restored into controls: stored integers and tab codes choose radio buttons and the selected
' tab while SpotColorManager.IsInitializing is held True. Group bar captions are then rebuilt from
' the same settings and the current numeric values. A DynamicPDF CMYK, RGB or spot color is also
' built from an XML Color entry and described on a button.
Imports ceTe.DynamicPDF
Imports System.Xml
Imports System.IO

Namespace AddMarker
Partial Public Class MarkerForm
    Inherits Form

    ''' <summary>
    ''' Shown in the markers group caption with a "cm" suffix.
    ''' </summary>
    Private _markerSize As Single

    ''' <summary>
    ''' Each download and deletion step has its own Try with an empty Catch, so a failing step only
    ''' moves on to the next. If no file is obtained, _latestVersion keeps its previous value. The
    ''' cursor is reset to default on every path.
    ''' </summary>
    Private Sub LoadLatestVersion()
        Try
            Try
                ' Removes any stale copy first; otherwise the existence checks below would skip
                ' both downloads and an old version would be read.
                If File.Exists(SpotColorManager.AppDataFolder + "Version.vxd") Then File.Delete(SpotColorManager.AppDataFolder + "Version.vxd")
            Catch ex As Exception
            End Try

            Try
                ' Timeout of 2000 ms with overwrite enabled.
                If Not File.Exists(SpotColorManager.AppDataFolder + "Version.vxd") Then My.Computer.Network.DownloadFile("https://updates.example/Version.vxd", Path.Combine(SpotColorManager.AppDataFolder + "Version.vxd"), "", "", False, 2000, True)
            Catch ex As Exception
            End Try

            Try
                ' Second source with a shorter timeout, tried only when the first left no file.
                If Not File.Exists(SpotColorManager.AppDataFolder + "Version.vxd") Then My.Computer.Network.DownloadFile("https://mirror.example/Version.vxd", Path.Combine(SpotColorManager.AppDataFolder + "Version.vxd"), "USERNAME", "PASSWORD", False, 1500, True)
            Catch ex As Exception
            End Try

            If File.Exists(SpotColorManager.AppDataFolder + "Version.vxd") Then
                FileOpen(1, SpotColorManager.AppDataFolder + "Version.vxd", OpenMode.Input)
                ' Each line overwrites _latestVersion, so the last line of the file wins.
                Do While Not EOF(1)
                    _latestVersion = LineInput(1)
                Loop
                FileClose(1)
                ' Deleted after reading so no copy remains for the next call.
                If File.Exists(SpotColorManager.AppDataFolder + "Version.vxd") Then File.Delete(SpotColorManager.AppDataFolder + "Version.vxd")
            End If

        Catch ex As Exception
            ' On a read error the handle is closed and the file removed so the next call starts
            ' clean.
            FileClose(1)
            If File.Exists(SpotColorManager.AppDataFolder + "Version.vxd") Then File.Delete(SpotColorManager.AppDataFolder + "Version.vxd")
            Cursor.Current = Cursors.Default
        End Try
        FileClose(1)
        If File.Exists(SpotColorManager.AppDataFolder + "Version.vxd") Then File.Delete(SpotColorManager.AppDataFolder + "Version.vxd")
        Cursor.Current = Cursors.Default
    End Sub


    Private Sub CheckVersionOnShown(sender As Object, e As EventArgs) Handles Me.Shown
        Try
            If New Version(_latestVersion) > My.Application.Info.Version Then
                My.Forms.DialogFormNowaWersja.ButtonX_Wykonaj.Text = "Pobierz najnowszą wersję " & _latestVersion & "."
                My.Forms.DialogFormNowaWersja.ShowDialog()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The previous IsInitializing value is saved and restored rather than reset to False, so a
    ''' call made while initialization is already in progress leaves it True. Stored values outside
    ''' the listed cases leave the radio buttons as LoadControlValues set them.
    ''' </summary>
    Public Sub PrzywrocWartosciKontrolek()

        Dim ps_LastValue As Boolean = SpotColorManager.IsInitializing
        SpotColorManager.IsInitializing = True

        SpotColorManager.LoadControlValues(Me)

        ' Runs after LoadControlValues so the enabling reflects the loaded values.
        WlaczWylaczKontrolkiSkalowanie()

        ' The stored rotation is in degrees; for example 90 checks rbt_ObrotPlikuWejsciowego090.
        Select Case SpotColorManager.ReadIntSetting("ObrotPlikuWejsciowego")
            Case 0 : rbt_ObrotPlikuWejsciowego000.Checked = True : Exit Select
            Case 90 : rbt_ObrotPlikuWejsciowego090.Checked = True : Exit Select
            Case 180 : rbt_ObrotPlikuWejsciowego180.Checked = True : Exit Select
            Case 270 : rbt_ObrotPlikuWejsciowego270.Checked = True : Exit Select
        End Select

        Select Case SpotColorManager.ReadIntSetting("KrawedzPodajaca")
            Case 0 : rbt_KrawedzPodajaca000.Checked = True : Exit Select
            Case 1 : rbt_KrawedzPodajaca001.Checked = True : Exit Select
            Case 2 : rbt_KrawedzPodajaca002.Checked = True : Exit Select
            Case 3 : rbt_KrawedzPodajaca003.Checked = True : Exit Select
        End Select

        Select Case SpotColorManager.ReadIntSetting("MetodaSkalowania")
            Case 0 : rbt_MetodaSkalowania000.Checked = True : Exit Select
            Case 1 : rbt_MetodaSkalowania001.Checked = True : Exit Select
            Case 2 : rbt_MetodaSkalowania002.Checked = True : Exit Select
        End Select

        Select Case SpotColorManager.ReadIntSetting("SkalowanieSzerWys")
            Case 0 : rbf_SkalowanieSzerWys000.Checked = True : Exit Select
            Case 1 : rbf_SkalowanieSzerWys001.Checked = True : Exit Select
            Case 2 : rbf_SkalowanieSzerWys002.Checked = True : Exit Select
        End Select

        ' Two-letter codes map to tab indexes 0 to 4; any other code leaves the selected tab
        ' unchanged.
        If SpotColorManager.ReadStringSetting("SelectedTab") = "LS" Then TabControlAdv1.SelectedIndex = 0
        If SpotColorManager.ReadStringSetting("SelectedTab") = "SK" Then TabControlAdv1.SelectedIndex = 1
        If SpotColorManager.ReadStringSetting("SelectedTab") = "SP" Then TabControlAdv1.SelectedIndex = 2
        If SpotColorManager.ReadStringSetting("SelectedTab") = "MK" Then TabControlAdv1.SelectedIndex = 3
        If SpotColorManager.ReadStringSetting("SelectedTab") = "KL" Then TabControlAdv1.SelectedIndex = 4

        ' Enabled states follow the checkbox values loaded above.
        nst_SzerokoscLK.Enabled = cbt_LiniaKorekcyjna.Checked
        nst_SzerokoscLK.Enabled = cbt_LiniaKorekcyjna.Checked
        nst_OdlegloscLK.Enabled = cbt_LiniaKorekcyjna.Checked
        cmt_LKStrony.Enabled = cbt_LiniaKorekcyjna.Checked
        tlp_Centrowanie.Enabled = cbt_CentrujNaStronie.Checked
        ' Captions are rebuilt only after all controls are filled, so they read the restored
        ' values.
        UaktualnijOpisyPaneli()

        SpotColorManager.IsInitializing = ps_LastValue
    End Sub

    ''' <summary>
    ''' MetodaSkalowania 0 shows only the label, 1 shows width and height percentages, and 2 shows
    ''' millimetre values chosen by SkalowanieSzerWys. Numbers are rounded to one decimal place, and
    ''' the whole caption is upper-cased, so the " x " separator becomes " X ".
    ''' </summary>
    Public Sub UaktualnijOpisyPaneli()

        If SpotColorManager.ReadIntSetting("MetodaSkalowania") = 0 Then GroupBarItemSkalowanie.Text = SpotColorManager.GetText_Path("pnMetodaSkalowania").ToUpper
        If SpotColorManager.ReadIntSetting("MetodaSkalowania") = 1 Then GroupBarItemSkalowanie.Text = (SpotColorManager.GetText_Path("pnProcentoweSkalowanie") + " " + Math.Round(nud_ProcentSzerokosc.Value, 1).ToString + " % x " + Math.Round(nud_ProcentWysokosc.Value, 1).ToString + " %").ToUpper
        If SpotColorManager.ReadIntSetting("MetodaSkalowania") = 2 Then
            If SpotColorManager.ReadIntSetting("SkalowanieSzerWys") = 0 Then GroupBarItemSkalowanie.Text = (SpotColorManager.GetText_Path("pnStalaSzerokoscSTALAWYSOKOSC") + " " + Math.Round(nst_SzerokoscWartosc.Value, 1).ToString + " mm x " + Math.Round(nst_WysokoscWartosc.Value, 1).ToString + " mm").ToUpper
            If SpotColorManager.ReadIntSetting("SkalowanieSzerWys") = 1 Then GroupBarItemSkalowanie.Text = (SpotColorManager.GetText_Path("pnStalaSzerokosc") + " " + Math.Round(nst_SzerokoscWartosc.Value, 1).ToString + " mm").ToUpper
            If SpotColorManager.ReadIntSetting("SkalowanieSzerWys") = 2 Then GroupBarItemSkalowanie.Text = (SpotColorManager.GetText_Path("pnStalaWysokosc") + " " + Math.Round(nst_WysokoscWartosc.Value, 1).ToString + " mm").ToUpper
        End If

        ' Combines the selected tab code, _markerSize in cm and _secondEdgeCount after the
        ' distance label.
        GroupBarItemMarkery.Text = (SpotColorManager.GetText_Path("pnMarkery") + ": " + SpotColorManager.ReadStringSetting("SelectedTab") + " - " + _markerSize.ToString + "cm, " + SpotColorManager.GetText_Path("pnOdleglosc") + " " + _secondEdgeCount.ToString).ToUpper
        ' Reads the stored setting rather than the checkbox to pick between the two captions.
        If Not SpotColorManager.ReadBoolSetting("cbt_CentrujNaStronie") Then
            GroupBarItemKorekcyjna.Text = (SpotColorManager.GetText_Path("pnLinieKorekcyjne") + " " + nst_SzerokoscLK.Value.ToString).ToUpper
        Else
            GroupBarItemKorekcyjna.Text = (SpotColorManager.GetText_Path("pnWycentrujZawartosc") + " " + nst_SzerokoscLK.Value.ToString).ToUpper
        End If
    End Sub

    ''' <summary>
    ''' Reads the children of ".//Color/" + NazwaNode by position: 0 is the model (cmyk, rgb or
    ''' spot, case-insensitive), 1 is the ink name, 2 to 5 are the components and 6 is the tint. An
    ''' unknown model returns SpotColorManager.DefaultSpotColor and leaves the button text
    ''' unchanged. A missing node throws NullReferenceException to the caller.
    ''' </summary>
    Public Function UtworzKolorZNode(ByVal xml_doc As XmlDocument, ByVal NazwaNode As String, ByVal Klawisz As Button) As ceTe.DynamicPDF.Color
        Dim pv_Color As ceTe.DynamicPDF.Color = SpotColorManager.DefaultSpotColor
        Dim pc_SpotColorInk As SpotColorInk
        ' Val reads characters 5 and 6 of the button name as the TabColorsText index. For example,
        ' "btn_03" gives 3, and non-numeric characters give 0.
        Dim pm_TabIndex As Integer = CInt(Val(Mid(Klawisz.Name, 5, 2)))

        If xml_doc.SelectSingleNode(".//Color/" + NazwaNode).ChildNodes(0).InnerText.ToLower = "cmyk" Then
            ' CMYK components are stored as percentages and divided by 100; for example, 50
            ' becomes 0.5.
            pv_Color = New CmykColor(CSng(xml_doc.SelectSingleNode(".//Color/" + NazwaNode).ChildNodes(2).InnerText) / 100, CSng(xml_doc.SelectSingleNode(".//Color/" + NazwaNode).ChildNodes(3).InnerText) / 100, CSng(xml_doc.SelectSingleNode(".//Color/" + NazwaNode).ChildNodes(4).InnerText) / 100, CSng(xml_doc.SelectSingleNode(".//Color/" + NazwaNode).ChildNodes(5).InnerText) / 100)
            Klawisz.Text = TabColorsText(pm_TabIndex) + " C:" + xml_doc.SelectSingleNode(".//Color/" + NazwaNode).ChildNodes(2).InnerText + " M:" + xml_doc.SelectSingleNode(".//Color/" + NazwaNode).ChildNodes(3).InnerText + " Y:" + xml_doc.SelectSingleNode(".//Color/" + NazwaNode).ChildNodes(4).InnerText + " K:" + xml_doc.SelectSingleNode(".//Color/" + NazwaNode).ChildNodes(5).InnerText
        End If

        If xml_doc.SelectSingleNode(".//Color/" + NazwaNode).ChildNodes(0).InnerText.ToLower = "rgb" Then
            ' CByte requires each RGB value to be a whole number from 0 to 255, otherwise the
            ' conversion throws.
            pv_Color = New RgbColor(CByte(xml_doc.SelectSingleNode(".//Color/" + NazwaNode).ChildNodes(2).InnerText), CByte(xml_doc.SelectSingleNode(".//Color/" + NazwaNode).ChildNodes(3).InnerText), CByte(xml_doc.SelectSingleNode(".//Color/" + NazwaNode).ChildNodes(4).InnerText))
            Klawisz.Text = TabColorsText(pm_TabIndex) + " R:" + xml_doc.SelectSingleNode(".//Color/" + NazwaNode).ChildNodes(2).InnerText + " G:" + xml_doc.SelectSingleNode(".//Color/" + NazwaNode).ChildNodes(3).InnerText + " B:" + xml_doc.SelectSingleNode(".//Color/" + NazwaNode).ChildNodes(4).InnerText
        End If

        If xml_doc.SelectSingleNode(".//Color/" + NazwaNode).ChildNodes(0).InnerText.ToLower = "spot" Then

            ' The CMYK children 2 to 5 become the ink's alternate color.
            Dim pc_AlternateColor As New CmykColor(CSng(xml_doc.SelectSingleNode(".//Color/" + NazwaNode).ChildNodes(2).InnerText) / 100, CSng(xml_doc.SelectSingleNode(".//Color/" + NazwaNode).ChildNodes(3).InnerText) / 100, CSng(xml_doc.SelectSingleNode(".//Color/" + NazwaNode).ChildNodes(4).InnerText) / 100, CSng(xml_doc.SelectSingleNode(".//Color/" + NazwaNode).ChildNodes(5).InnerText) / 100)
            pc_SpotColorInk = New SpotColorInk(xml_doc.SelectSingleNode(".//Color/" + NazwaNode).ChildNodes(1).InnerText, pc_AlternateColor)
            ' Child 6 is the tint percentage; for example, 40 gives a tint of 0.4.
            pv_Color = New SpotColor(CSng(xml_doc.SelectSingleNode(".//Color/" + NazwaNode).ChildNodes(6).InnerText) / 100, pc_SpotColorInk)
            Klawisz.Text = TabColorsText(pm_TabIndex) + " " + pc_SpotColorInk.Name + " - " + My.Resources.LocalizedStrings.txtOdcien + ": " + xml_doc.SelectSingleNode(".//Color/" + NazwaNode).ChildNodes(6).InnerText + "%"
        End If
        Return pv_Color

    End Function

End Class
End Namespace
