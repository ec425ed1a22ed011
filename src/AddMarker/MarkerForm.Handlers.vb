Namespace AddMarker
    Partial Public Class MarkerForm
        Inherits Form

        Private Sub OnFileDrop(sender As Object, e As DragEventArgs) Handles Me.DragDrop, GroupBar1.DragDrop
            Dim arrFiles() As String = e.Data.GetData(DataFormats.FileDrop, True)
            ' In VB a Nothing string equals "", so a missing path is skipped as well as an empty
            ' one. Only the first dropped file is used.
            If Not arrFiles(0) = "" Then
                Try
                    SpotColorManager.LastFilePath = arrFiles(0)
                    SpotColorManager.CurrentDocument = New ceTe.DynamicPDF.Merger.PdfDocument(SpotColorManager.LastFilePath)
                    SaveFileDialog1.FileName = System.IO.Path.GetFileName(SpotColorManager.LastFilePath)
                    SaveFileDialog1.InitialDirectory = System.IO.Path.GetDirectoryName(SpotColorManager.LastFilePath)
                    ' The first page is imported before the range is updated, so the previous
                    ' document's page count does not affect it.
                    nud_Filepage.Value = 1
                    SpotColorManager.CurrentPage = New ceTe.DynamicPDF.Merger.ImportedPage(SpotColorManager.CurrentDocument.GetPage(Convert.ToInt32(nud_Filepage.Value)))

                    FolderBrowserDialog1.SelectedPath = System.IO.Path.GetDirectoryName(SpotColorManager.LastFilePath)
                    ' NumericUpDown pulls Minimum down when Maximum drops below it. Setting
                    ' Minimum back to 1 then raises Maximum, so a zero-page count still ends as a
                    ' 1..1 range.
                    nud_Filepage.Maximum = SpotColorManager.CurrentDocument.Pages.Count
                    nud_Filepage.Minimum = 1
                    ' Set again because changing Maximum or Minimum can clamp Value.
                    nud_Filepage.Value = 1
                    nud_Filepage.Enabled = True
                    ' With 12 pages this reads "z  12  stron".
                    Lbl_IloscStron.Text = "z  " & nud_Filepage.Maximum & "  stron"
                    ' Both flags are set only after the document and page open without error. If
                    ' any step throws, the earlier assignments to LastFilePath and CurrentDocument
                    ' stay changed, but these flags do not.
                    _hasFileLoaded = True
                    SpotColorManager.IsInitializing = False
                    Oblicz_Skalowanie(SpotColorManager.CurrentPage)
                    Narysuj_podglad()
                    ButtonX_Wykonaj.Enabled = True

                Catch ex As Exception
                    SpotColorManager.NaszMsgBox(SpotColorManager.LastFilePath & vbNewLine & ex.Message, My.Resources.LocalizedStrings.txtKomunikat, "", "", My.Resources.LocalizedStrings.txtBlad, "!"c, False)
                End Try

            End If
            ' Runs even when the drop was skipped or failed.
            Me.Refresh()
        End Sub

        Private Sub OnScaleOptionChanged(sender As Object, e As EventArgs) _
            Handles rbt_MetodaSkalowania002.CheckedChanged, rbf_SkalowanieSzerWys000.CheckedChanged, _
                    rbf_SkalowanieSzerWys001.CheckedChanged, rbf_SkalowanieSzerWys002.CheckedChanged, _
                    rbt_MetodaSkalowania000.CheckedChanged, rbt_MetodaSkalowania001.CheckedChanged
            WlaczWylaczKontrolkiSkalowanie()
        End Sub

        ''' <summary>
        ''' Method 000 disables the whole scaling groups. Method 001 enables only the percent
        ''' inputs, and 002 only the value inputs. Axis option 000 enables both axes, 001 width
        ''' only, 002 height only. For example, 002 with 001 enables just nst_SzerokoscWartosc.
        ''' </summary>
        Public Sub WlaczWylaczKontrolkiSkalowanie()
            If rbt_MetodaSkalowania000.Checked Then
                glbl_Skalowanie2.Enabled = False
                glbl_SzerWys.Enabled = False
                tlp_SposobSkalowania.Enabled = False
                tlp_Skalowanie.Enabled = False
            Else
                glbl_Skalowanie2.Enabled = True
                glbl_SzerWys.Enabled = True
                tlp_SposobSkalowania.Enabled = True
                tlp_Skalowanie.Enabled = True
            End If
            ' Under this method the value inputs are always off, and the percent inputs follow the
            ' axis choice.
            If rbt_MetodaSkalowania001.Checked Then
                nst_SzerokoscWartosc.Enabled = False
                nst_WysokoscWartosc.Enabled = False

                If rbf_SkalowanieSzerWys000.Checked Then
                    nud_ProcentSzerokosc.Enabled = True
                    nud_ProcentWysokosc.Enabled = True

                End If
                If rbf_SkalowanieSzerWys001.Checked Then
                    nud_ProcentSzerokosc.Enabled = True
                    nud_ProcentWysokosc.Enabled = False

                End If
                If rbf_SkalowanieSzerWys002.Checked Then
                    nud_ProcentSzerokosc.Enabled = False
                    nud_ProcentWysokosc.Enabled = True
                End If
            End If
            ' This mirrors method 001, with the percent and value inputs swapped.
            If rbt_MetodaSkalowania002.Checked Then
                nud_ProcentSzerokosc.Enabled = False
                nud_ProcentWysokosc.Enabled = False
                If rbf_SkalowanieSzerWys000.Checked Then
                    nst_SzerokoscWartosc.Enabled = True
                    nst_WysokoscWartosc.Enabled = True
                End If
                If rbf_SkalowanieSzerWys001.Checked Then
                    nst_SzerokoscWartosc.Enabled = True
                    nst_WysokoscWartosc.Enabled = False

                End If
                If rbf_SkalowanieSzerWys002.Checked Then
                    nst_SzerokoscWartosc.Enabled = False
                    nst_WysokoscWartosc.Enabled = True
                End If

            End If
        End Sub
        Private Sub OnTabSelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControlAdv1.SelectedIndexChanged
            ' Tabs 0–4 are marker types A–E: the tab code the restore reads (SelectedTab) and the type the
            ' drawing reads (21056). Any other index leaves both unchanged but still redraws.
            If TabControlAdv1.SelectedIndex = 0 Then SpotColorManager.SettingsDocument.SelectSingleNode(".//SelectedTab").InnerText = "LS" : SpotColorManager.SettingsDocument.SelectSingleNode(My.Resources.LocalizedStrings.txtDocPg & StringResources.StringTable.GetString(21056)).InnerText = StringResources.StringTable.GetString(2988)
            If TabControlAdv1.SelectedIndex = 1 Then SpotColorManager.SettingsDocument.SelectSingleNode(".//SelectedTab").InnerText = "SK" : SpotColorManager.SettingsDocument.SelectSingleNode(My.Resources.LocalizedStrings.txtDocPg & StringResources.StringTable.GetString(21056)).InnerText = StringResources.StringTable.GetString(21080)
            If TabControlAdv1.SelectedIndex = 2 Then SpotColorManager.SettingsDocument.SelectSingleNode(".//SelectedTab").InnerText = "SP" : SpotColorManager.SettingsDocument.SelectSingleNode(My.Resources.LocalizedStrings.txtDocPg & StringResources.StringTable.GetString(21056)).InnerText = StringResources.StringTable.GetString(21086)
            If TabControlAdv1.SelectedIndex = 3 Then SpotColorManager.SettingsDocument.SelectSingleNode(".//SelectedTab").InnerText = "MK" : SpotColorManager.SettingsDocument.SelectSingleNode(My.Resources.LocalizedStrings.txtDocPg & StringResources.StringTable.GetString(21056)).InnerText = StringResources.StringTable.GetString(21092)
            If TabControlAdv1.SelectedIndex = 4 Then SpotColorManager.SettingsDocument.SelectSingleNode(".//SelectedTab").InnerText = "KL" : SpotColorManager.SettingsDocument.SelectSingleNode(My.Resources.LocalizedStrings.txtDocPg & StringResources.StringTable.GetString(21056)).InnerText = StringResources.StringTable.GetString(21098)
            Narysuj_podglad()
        End Sub

        Private Sub OnGroupBarSelectionChanged(sender As Object, e As EventArgs) Handles GroupBar1.GroupBarItemSelected
            If GroupBar1.SelectedItem = 0 Then
                GroupBarItemKorekcyjna.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
            Else
                GroupBarItemKorekcyjna.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            End If
            If GroupBar1.SelectedItem = 1 Then
                GroupBarItemSkalowanie.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
            Else
                GroupBarItemSkalowanie.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            End If
            If GroupBar1.SelectedItem = 2 Then
                GroupBarItemMarkery.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
            Else
                GroupBarItemMarkery.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            End If
            ' The items are 0-3: Korekcyjna, Skalowanie, Markery and Opcje.
            If GroupBar1.SelectedItem = 0 Then
                GroupBarItemKorekcyjna.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
            Else
                GroupBarItemKorekcyjna.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            End If
            If GroupBar1.SelectedItem = 3 Then
                GroupBarItemOpcje.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
            Else
                GroupBarItemOpcje.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            End If
        End Sub

        '**************************************     Funkcje linii korekcyjnej    ************************************
        'Linia korekcyjna
        Private Sub OnCorrectionLineChanged(sender As Object, e As EventArgs) Handles cbt_LiniaKorekcyjna.CheckedChanged
            ' All correction-line inputs follow the checkbox. Their labels follow through the Sync
            ' handlers below.
            nst_SzerokoscLK.Enabled = cbt_LiniaKorekcyjna.Checked
            nst_SzerokoscLK.Enabled = cbt_LiniaKorekcyjna.Checked
            nst_OdlegloscLK.Enabled = cbt_LiniaKorekcyjna.Checked
            cmt_LKStrony.Enabled = cbt_LiniaKorekcyjna.Checked
        End Sub
        Private Sub SyncSizeLabelEnabled(sender As Object, e As EventArgs) Handles nst_SzerokoscLK.EnabledChanged
            ' Keeps each label's enabled state equal to its input's, so it greys out together with
            ' it.
            lbl_nst_SzerokoscLK.Enabled = nst_SzerokoscLK.Enabled
        End Sub
        Private Sub SyncDistanceLabelEnabled(sender As Object, e As EventArgs) Handles nst_OdlegloscLK.EnabledChanged
            lbl_nst_OdlegloscLK.Enabled = nst_OdlegloscLK.Enabled
        End Sub
        Private Sub SyncPagesLabelEnabled(sender As Object, e As EventArgs) Handles cmt_LKStrony.EnabledChanged
            lbl_cmt_LKStrony.Enabled = cmt_LKStrony.Enabled
        End Sub
        Private Sub UpdateXmlValue(sender As Object, e As EventArgs) Handles nud_ProcentSzerokosc.ValueChanged, nud_ProcentWysokosc.ValueChanged
            ' Skipped while IsInitializing is set, so values loaded into the controls do not write
            ' back or redraw. OnFileDrop clears the flag.
            If Not SpotColorManager.IsInitializing Then
                ' sender.Name is used as the element name under CutOffLine, and Value is read late-bound.
                With SpotColorManager.SettingsDocument.SelectSingleNode(".//CutOffLine/" & sender.Name)
                    ' CStr formats with the current culture, so the decimal separator follows the
                    ' system setting. The later ToString on the resulting string returns it
                    ' unchanged. Math.Abs stores -2.5 as 2.5.
                    .InnerText = CStr(Math.Abs(sender.Value)).ToString(System.Globalization.CultureInfo.InvariantCulture)
                End With
                Oblicz_Skalowanie(SpotColorManager.CurrentPage)
                Narysuj_podglad()

            End If
        End Sub

        Private Sub OnPaintProcessEvents(sender As Object, e As PaintEventArgs) Handles ProgressBarX1Page.Paint
            ' DoEvents inside Paint lets queued messages run, so other handlers can execute in the
            ' middle of painting.
            System.Windows.Forms.Application.DoEvents()
        End Sub

        Private Sub OnKeyDownConfirmCancel(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
            If (e.KeyCode = Keys.Escape) Then
                ' AbortRequested carries the answer to the abort prompt. It ends True only when the
                ' user confirms with Yes. Keys other than Escape leave it unchanged.
                SpotColorManager.AbortRequested = False
                If MessageBox.Show(My.Resources.LocalizedStrings.txtPrzerwac_dzialanie_modulu, My.Resources.LocalizedStrings.txtKomunikat, MessageBoxButtons.YesNo, MessageBoxIcon.Error
              ) = Windows.Forms.DialogResult.Yes Then
                    SpotColorManager.AbortRequested = True
                Else
                    SpotColorManager.AbortRequested = False
                End If
            End If
        End Sub
        '**************************************     Funkcje Statusbar    ********************************************

        Private Sub SyncPageProgressVisible(sender As Object, e As EventArgs) Handles ProgressBarX1Page.VisibleChanged
            ' The value label is shown only while its progress bar is visible.
            ProgressBarX1Page_value.Visible = ProgressBarX1Page.Visible
        End Sub

        Private Sub OnRefreshRequested(sender As Object, e As EventArgs)
            Me.Refresh()
        End Sub
        Private Sub OnRefreshClick(sender As Object, e As EventArgs)
            Me.Refresh()
        End Sub
        Private Sub SyncFileProgressVisible(sender As Object, e As EventArgs) _
         Handles ProgressBarX2File.VisibleChanged
            ProgressBarX2File_value.Visible = ProgressBarX2File.Visible
        End Sub

        Private Sub ButtonSave_Click(sender As System.Object, e As System.EventArgs) Handles ButtonSave.Click
            ' The number picks a radio button and the note at the same child index of "Colors".
            ' Values outside 0–9 leave both untouched, and a non-numeric value makes CInt throw.
            Select Case CInt(SpotColorManager.Xml_Dokumenty.SelectSingleNode(".//Nr_Kolorow_SB").InnerText)
                Case 0
                    Form_Ustawienia.Rb0.Checked = True
                    Form_Ustawienia.tb_Note.Text = SpotColorManager.Xml_Dokumenty.SelectSingleNode(".//Colors").ChildNodes(0).InnerText
                Case 1
                    Form_Ustawienia.Rb1.Checked = True
                    Form_Ustawienia.tb_Note.Text = SpotColorManager.Xml_Dokumenty.SelectSingleNode(".//Colors").ChildNodes(1).InnerText
                Case 2
                    Form_Ustawienia.Rb2.Checked = True
                    Form_Ustawienia.tb_Note.Text = SpotColorManager.Xml_Dokumenty.SelectSingleNode(".//Colors").ChildNodes(2).InnerText
                Case 3
                    Form_Ustawienia.Rb3.Checked = True
                    Form_Ustawienia.tb_Note.Text = SpotColorManager.Xml_Dokumenty.SelectSingleNode(".//Colors").ChildNodes(3).InnerText
                Case 4
                    Form_Ustawienia.Rb4.Checked = True
                    Form_Ustawienia.tb_Note.Text = SpotColorManager.Xml_Dokumenty.SelectSingleNode(".//Colors").ChildNodes(4).InnerText
                Case 5
                    Form_Ustawienia.Rb5.Checked = True
                    Form_Ustawienia.tb_Note.Text = SpotColorManager.Xml_Dokumenty.SelectSingleNode(".//Colors").ChildNodes(5).InnerText
                Case 6
                    Form_Ustawienia.Rb6.Checked = True
                    Form_Ustawienia.tb_Note.Text = SpotColorManager.Xml_Dokumenty.SelectSingleNode(".//Colors").ChildNodes(6).InnerText
                Case 7
                    Form_Ustawienia.Rb7.Checked = True
                    Form_Ustawienia.tb_Note.Text = SpotColorManager.Xml_Dokumenty.SelectSingleNode(".//Colors").ChildNodes(7).InnerText
                Case 8
                    Form_Ustawienia.Rb8.Checked = True
                    Form_Ustawienia.tb_Note.Text = SpotColorManager.Xml_Dokumenty.SelectSingleNode(".//Colors").ChildNodes(8).InnerText
                Case 9
                    Form_Ustawienia.Rb9.Checked = True
                    Form_Ustawienia.tb_Note.Text = SpotColorManager.Xml_Dokumenty.SelectSingleNode(".//Colors").ChildNodes(9).InnerText

            End Select
            ' The caption shows the number plus one, so 2 gives Open_Marker & "3".
            Form_Ustawienia.ButtonOpen.Text = My.Resources.Open_Marker & CStr(CInt(SpotColorManager.Xml_Dokumenty.SelectSingleNode(".//Nr_Kolorow_SB").InnerText) + 1)
            Form_Ustawienia.ButtonSave.Text = My.Resources.Save & CStr(CInt(SpotColorManager.Xml_Dokumenty.SelectSingleNode(".//Nr_Kolorow_SB").InnerText) + 1)

            ' This is modal and blocks until the settings dialog closes.
            Form_Ustawienia.ShowDialog()
        End Sub
        Private Sub ButtonProgram_Click(sender As Object, e As EventArgs) Handles ButtonProgram.Click
            Form_OProgramie.ShowDialog()
        End Sub
        Private Sub ButtonAktywacja_Click(sender As Object, e As EventArgs) Handles ButtonAktywacja.Click
            LicenseSelectFormEDU.ShowDialog()
        End Sub
        Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
            Form_Opcje.ShowDialog()
        End Sub

        Private Sub OnCheckedToggleSync(sender As Object, e As EventArgs) Handles btn_Lupka.EnabledChanged, btn_PaskiPrzewijania.EnabledChanged
            If sender.Enabled = True Then sender.Checked = sender.Checked
            If sender.Enabled = False Then sender.Checked = sender.Checked
        End Sub
        '**************************************     Procedury Radiobutton    **************************************
        Private Sub OnMagnifierCheckStateChanged(sender As Object, e As EventArgs) Handles btn_Lupka.CheckStateChanged
            ' Checking the magnifier clears work mode and sets cursor mode 3. Unchecking returns
            ' to mode 10, the same mode the zoom buttons set.
            If btn_Lupka.Checked Then
                btn_Lupka.BorderStyle = Border3DStyle.Sunken
                btn_Lupka.BorderStyle = BorderStyle.Fixed3D
                btn_WorkMode.Checked = False
                Viewer.CursorMode = 3
            Else
                btn_Lupka.BorderStyle = BorderStyle.None
                Viewer.CursorMode = 10
            End If
        End Sub

        Private Sub OnActualSizeClick(sender As Object, e As EventArgs) Handles btn_ViewerWysokosc.Click
            ' Unchecking the magnifier first fires its CheckStateChanged handler, which also sets
            ' cursor mode 10. The explicit line covers the case where it was already unchecked.
            btn_Lupka.Checked = False
            btn_WorkMode.Checked = False
            Viewer.CursorMode = 10
            Viewer.ZoomMode = 0
        End Sub

        Private Sub OnFitWidthClick(sender As Object, e As EventArgs) Handles btn_ViewerSzerokosc.Click
            btn_Lupka.Checked = False
            btn_WorkMode.Checked = False
            Viewer.CursorMode = 10
            Viewer.ZoomMode = 1
        End Sub

        Private Sub OnFitPageClick(sender As Object, e As EventArgs) Handles btn_ViewerFit.Click
            btn_Lupka.Checked = False
            btn_WorkMode.Checked = False
            Viewer.CursorMode = 10
            Viewer.ZoomMode = 2
        End Sub

        Private Sub OnZoomResetClick(sender As Object, e As EventArgs) Handles btn_Zoom100.Click
            btn_Lupka.Checked = False
            btn_WorkMode.Checked = False
            Viewer.CursorMode = 10
            Viewer.ZoomPercent = 1.0F
        End Sub

        Private Sub OnZoomInClick(sender As Object, e As EventArgs) Handles btn_ZoomPlus30.Click
            btn_Lupka.Checked = False
            btn_WorkMode.Checked = False
            Viewer.CursorMode = 10
            Try
                ' Any exception from the new zoom is ignored. Starting at 1.0, two presses give
                ' 1.3, then 1.69. Zoom in followed by zoom out gives 0.91, not 1.0.
                Viewer.ZoomPercent = Viewer.ZoomPercent * 1.3
            Catch ex As Exception
            End Try
        End Sub

        Private Sub OnZoomOutClick(sender As Object, e As EventArgs) Handles btn_ZoomMinus30.Click
            btn_Lupka.Checked = False
            btn_WorkMode.Checked = False
            Viewer.CursorMode = 10
            Try
                Viewer.ZoomPercent = Viewer.ZoomPercent * 0.7
            Catch ex As Exception
            End Try
        End Sub
        Private Sub OnGridToggled(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_SIATKA.CheckStateChanged
            ' The grid toggle also clears the magnifier and work mode, resets the cursor and
            ' redraws, so the preview reflects the grid state.
            If btn_SIATKA.Checked = True Then
                btn_SIATKA.BorderStyle = Border3DStyle.Sunken
                btn_SIATKA.BorderStyle = BorderStyle.Fixed3D
            Else
                btn_SIATKA.BorderStyle = BorderStyle.None
            End If
            btn_Lupka.Checked = False
            btn_WorkMode.Checked = False
            Viewer.Cursor = Cursors.Default
            Narysuj_podglad()
        End Sub

    End Class
End Namespace
