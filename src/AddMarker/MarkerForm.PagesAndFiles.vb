' Builds the form's page content and handles its file input: it places an imported PDF page, or a
' placeholder for it, into TransGroup by the rotation setting, opens one PDF for preview, stamps
' every PDF in a folder, positions a front-edge stamp and draws a millimetre grid. The folder run
' copies a settings node first and writes it back on every exit, so setting changes made during
' the run do not persist. For each page it calls Oblicz_Skalowanie, then Oblicz_podglad, then
' DodajMarkeryDoPlikuPDF, with PrzetwarzanieFolderu True during the run and cleared on every exit
' path. All the drawing methods append to the shared TransGroup.
Imports System.IO
Imports ceTe.DynamicPDF
Imports ceTe.DynamicPDF.PageElements

Namespace AddMarker
Partial Public Class MarkerForm
    Inherits System.Windows.Forms.Form

    Sub DodajStrone(Plik As String, NumerStrony As Integer)
        Dim PrzesuniecieX As Single
        Dim PrzesuniecieY As Single
        ' Rotation in degrees from settings. Any value other than 0, 90, 180 or 270 leaves both
        ' shifts at their default 0. Example with _leftOffset 10, _topOffset 20, _contentWidth 100
        ' and _contentHeight 200: angle 90 anchors at (110, 20), and 180 anchors at (110, 220).
        Select Case SpotColorManager.ReadIntSetting(StringResources.StringTable.GetString(21104))
            Case 0
                PrzesuniecieX = 0
                PrzesuniecieY = 0
            Case 180
                PrzesuniecieX = _contentWidth
                ' The Y shift is negated here and subtracted later, so 180 and 270 end up adding
                ' _contentHeight to _topOffset.
                PrzesuniecieY = -_contentHeight
            Case 90
                PrzesuniecieX = _contentWidth
                PrzesuniecieY = 0
            Case 270
                PrzesuniecieX = 0
                PrzesuniecieY = -_contentHeight
        End Select

        ' When tryb is False no page is imported. A placeholder group the size of the configured
        ' content area is built instead, holding a dark gray rectangle and ImportedArea, and the
        ' whole group is rotated.
        If Not tryb Then
            Dim GrupaStrony As New TransformationGroup(_leftOffset + PrzesuniecieX, _topOffset - PrzesuniecieY, SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(15830)), SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(15788)))
            GrupaStrony.Add(New Rectangle(0, 0, SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(15830)), SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(15788)), 0, RgbColor.DarkGray))
            ' ImportedArea becomes a square on the shorter side, centred. For a 300 x 200 area it
            ' is 200 x 200 at X 50, Y 0.
            If SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(15830)) > SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(15788)) Then
                ImportedArea.Width = SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(15788))
                ImportedArea.Height = SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(15788))
            Else
                ImportedArea.Width = SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(15830))
                ImportedArea.Height = SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(15830))
            End If
            ImportedArea.X = (SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(15830)) - ImportedArea.Width) / 2
            ImportedArea.Y = (SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(15788)) - ImportedArea.Height) / 2
            GrupaStrony.Add(ImportedArea)
            GrupaStrony.Angle = SpotColorManager.ReadIntSetting(StringResources.StringTable.GetString(21104))
            TransGroup.Add(GrupaStrony)
        Else
            ' Otherwise page NumerStrony of Plik is placed at the same shifted anchor, sized to
            ' the configured width and height, and rotated itself.
            TransGroup.Add(New Merger.ImportedPageArea(Plik, NumerStrony, _leftOffset + PrzesuniecieX, _topOffset - PrzesuniecieY, 1) With {
                .Width = SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(15830)),
                .Height = SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(15788)),
                .Angle = SpotColorManager.ReadIntSetting(StringResources.StringTable.GetString(21104))})
        End If

    End Sub
    Private Sub ProcessFolderButtonClick(sender As Object, e As EventArgs) Handles ButtonFolder.Click
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
            ' A copy of the settings node is kept in CurrentNode. Each exit path below writes its
            ' InnerXml back and reloads the controls, which undoes setting changes made while the
            ' folder was processed.
            SpotColorManager.CurrentNode = SpotColorManager.SettingsDocument.SelectSingleNode(StringResources.StringTable.GetString(21524)).Clone
            ' Only *.pdf files directly in the chosen folder are taken. If there are none, the
            ' loop is skipped and the UI is simply restored.
            Dim PlikiPdf As String() = Directory.GetFiles(FolderBrowserDialog1.SelectedPath, "*.pdf")
            Me.ProgressBarX2File.Maximum = PlikiPdf.GetLength(0)
            Me.ProgressBarX2File.Visible = True
            Me.ProgressBarX1Page.Visible = True
            ' The panels stay disabled for the whole run. The cancel branches and the normal
            ' finish each enable them again.
            aPanel1.Enabled = False
            aPanel2.Enabled = False
            For K As Integer = 0 To PlikiPdf.GetLength(0) - 1
                ' AbortRequested acts as the cancel flag. It is checked before each file and after
                ' each page, so a started page always finishes first. The flag is cleared here so
                ' the next run starts uncancelled.
                If SpotColorManager.AbortRequested Then
                    Me.ProgressBarX1Page.Visible = False
                    Me.ProgressBarX1Page.Value = 0
                    Me.ProgressBarX2File.Visible = False
                    Me.ProgressBarX2File.Value = 0
                    aPanel1.Enabled = True
                    aPanel2.Enabled = True
                    SpotColorManager.AbortRequested = False
                    Me.Cursor = Cursors.Default
                    PrzetwarzanieFolderu = False
                    SpotColorManager.SettingsDocument.SelectSingleNode(StringResources.StringTable.GetString(21524)).InnerXml = SpotColorManager.CurrentNode.InnerXml
                    SpotColorManager.LoadControlValues(Me)
                    Exit Sub
                End If

                ' File progress counts from 1. With 3 files the first one gives 1/3, shown as 33%.
                Me.ProgressBarX2File.Value = K + 1
                Me.ProgressBarX2File_value.Text = Math.Round((Me.ProgressBarX2File.Value / Me.ProgressBarX2File.Maximum) * 100, 0) & "%"
                ' A file that fails to open or process is reported, and the loop continues with
                ' the next file.
                Try
                    Dim Pobrana As New Merger.PdfDocument(PlikiPdf(K))
                    Me.ProgressBarX1Page.Value = 1
                    ' ReDim without Preserve clears ListaStron for each file and gives it indexes
                    ' 0 through Pages.Count, one slot more than the page count.
                    ReDim ListaStron(Pobrana.Pages.Count)
                    Me.ProgressBarX1Page.Maximum = Pobrana.Pages.Count
                    ' Pages are numbered from 1 here. For each page the scaling is computed from
                    ' that page, the preview is recomputed and the markers are written. The file's
                    ' own path is passed for both path arguments.
                    For a As Integer = 1 To Pobrana.Pages.Count
                        Dim ImportowanaStrona As New Merger.ImportedPage(Pobrana.GetPage(a))
                        PrzetwarzanieFolderu = True
                        Oblicz_Skalowanie(ImportowanaStrona)
                        Oblicz_podglad()
                        Me.ProgressBarX1Page.Value = a
                        Me.ProgressBarX1Page_value.Text = Math.Round((Me.ProgressBarX1Page.Value / Me.ProgressBarX1Page.Maximum) * 100, 0) & "%"
                        DodajMarkeryDoPlikuPDF(PlikiPdf(K), PlikiPdf(K), a)
                        If SpotColorManager.AbortRequested Then
                            Me.ProgressBarX1Page.Visible = False
                            Me.ProgressBarX1Page.Value = 0
                            Me.ProgressBarX2File.Visible = False
                            Me.ProgressBarX2File.Value = 0
                            aPanel1.Enabled = True
                            aPanel2.Enabled = True
                            SpotColorManager.AbortRequested = False
                            Me.Cursor = Cursors.Default
                            PrzetwarzanieFolderu = False
                            SpotColorManager.SettingsDocument.SelectSingleNode(StringResources.StringTable.GetString(21524)).InnerXml = SpotColorManager.CurrentNode.InnerXml
                            SpotColorManager.LoadControlValues(Me)
                            Exit Sub
                        End If
                    Next a
                Catch ex As Exception
                    SpotColorManager.NaszMsgBox(PlikiPdf(K) & vbNewLine & ex.Message, StringResources.StringTable.GetString(20754), "", "", StringResources.StringTable.GetString(11348), "!"c, False)
                End Try

            Next K
            ' Normal finish: the same cleanup as the cancel branches, then the folder is opened
            ' through the shell.
            Me.ProgressBarX1Page.Visible = False
            Me.ProgressBarX1Page.Value = 0
            Me.ProgressBarX2File.Visible = False
            Me.ProgressBarX2File.Value = 0
            aPanel1.Enabled = True
            aPanel2.Enabled = True
            Try : System.Diagnostics.Process.Start(FolderBrowserDialog1.SelectedPath, CStr(Me.TopMost)) : Catch ex As System.ComponentModel.Win32Exception : End Try ' with no program to show a folder (Mono on Linux) nothing opens
            PrzetwarzanieFolderu = False
            SpotColorManager.SettingsDocument.SelectSingleNode(StringResources.StringTable.GetString(21524)).InnerXml = SpotColorManager.CurrentNode.InnerXml
            SpotColorManager.LoadControlValues(Me)
            Me.Cursor = Cursors.Default
            Me.Refresh()
        End If
        ' Also reached when the folder dialog is cancelled, so the flag is left False in every
        ' case.
        PrzetwarzanieFolderu = False
    End Sub
    Private Sub OpenFileButtonClick(sender As Object, e As EventArgs) Handles ButtonX_Otworz.Click
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Try
                ' If any step in this block throws, the catch shows the file name and message.
                ' Assignments made before the failure stay in place.
                SpotColorManager.CurrentDocument = New Merger.PdfDocument(OpenFileDialog1.FileName)
                SpotColorManager.LastFilePath = OpenFileDialog1.FileName
                SaveFileDialog1.FileName = System.IO.Path.GetFileName(SpotColorManager.LastFilePath)
                SaveFileDialog1.InitialDirectory = System.IO.Path.GetDirectoryName(SpotColorManager.LastFilePath)
                ' The spinner is set to 1 before its range changes, so the page imported next is
                ' page 1.
                nud_Filepage.Value = 1
                SpotColorManager.CurrentPage = New Merger.ImportedPage(SpotColorManager.CurrentDocument.GetPage(CInt(nud_Filepage.Value)))
                FolderBrowserDialog1.SelectedPath = System.IO.Path.GetDirectoryName(SpotColorManager.LastFilePath)
                ' The range is then fitted to the new document, and the value is reset to 1 again.
                nud_Filepage.Maximum = SpotColorManager.CurrentDocument.Pages.Count
                nud_Filepage.Minimum = 1
                nud_Filepage.Value = 1
                nud_Filepage.Enabled = True
                Lbl_IloscStron.Text = StringResources.StringTable.GetString(20842) & nud_Filepage.Maximum & StringResources.StringTable.GetString(20866)
                _hasFileLoaded = True
                SpotColorManager.IsInitializing = False
                ' Scaling is computed from page 1 before the preview is drawn. Only after both
                ' succeed is the execute button enabled.
                Oblicz_Skalowanie(SpotColorManager.CurrentPage)
                Narysuj_podglad()
                ButtonX_Wykonaj.Enabled = True
            Catch ex As Exception
                SpotColorManager.NaszMsgBox(OpenFileDialog1.FileName & vbNewLine & ex.Message, StringResources.StringTable.GetString(20754), "", "", StringResources.StringTable.GetString(11348), "!"c, False)
            End Try
        End If
    End Sub
    Private Sub OnContextMenuShowing(sender As Object, e As Viewer.ContextMenuShowingEventArgs) Handles Viewer.ContextMenuShowing
        ' Cancelling the event suppresses the viewer's context menu completely.
        e.Cancel = True
    End Sub
    ''' <summary>
    ''' Makes stamp area numerK a square of 0.6 times the shorter page side, places it by setting
    ''' 21158 (0 to 3) and adds it to TransGroup. A missing area is skipped. Example for a 600 x 800
    ''' page, side 360: setting 0 gives angle 0 at (120, 440), 1 gives angle 180 at (480, 360), 2
    ''' gives angle 90 at (360, 220), and 3 gives angle 270 at (240, 580).
    ''' </summary>
    Sub AddFrontEdgeMarker(numerK As Integer)
        If Not SpotColorManager.StampAreas(numerK) Is Nothing Then
            If _pageWidth >= _pageHeight Then
                SpotColorManager.StampAreas(numerK).Width = 0.6 * _pageHeight
            Else
                SpotColorManager.StampAreas(numerK).Width = 0.6 * _pageWidth
            End If
            SpotColorManager.StampAreas(numerK).Height = SpotColorManager.StampAreas(numerK).Width
            ' Any setting value outside 0 to 3 matches no branch, so the area keeps whatever
            ' Angle, X and Y it already had but is still added.
            If SpotColorManager.ReadIntSetting(StringResources.StringTable.GetString(21158)) = 0 Then
                SpotColorManager.StampAreas(numerK).Angle = 0
                SpotColorManager.StampAreas(numerK).X = _pageWidth / 2 - SpotColorManager.StampAreas(numerK).Width / 2
                SpotColorManager.StampAreas(numerK).Y = _pageHeight - SpotColorManager.StampAreas(numerK).Height
            End If
            If SpotColorManager.ReadIntSetting(StringResources.StringTable.GetString(21158)) = 1 Then
                SpotColorManager.StampAreas(numerK).Angle = 180	'obrecie podkładki
                SpotColorManager.StampAreas(numerK).X = _pageWidth / 2 - SpotColorManager.StampAreas(numerK).Width / 2 + SpotColorManager.StampAreas(numerK).Width
                SpotColorManager.StampAreas(numerK).Y = SpotColorManager.StampAreas(numerK).Height
            End If
            If SpotColorManager.ReadIntSetting(StringResources.StringTable.GetString(21158)) = 2 Then
                SpotColorManager.StampAreas(numerK).Angle = 90	'obrecie podkładki
                SpotColorManager.StampAreas(numerK).X = SpotColorManager.StampAreas(numerK).Height
                SpotColorManager.StampAreas(numerK).Y = _pageHeight / 2 + SpotColorManager.StampAreas(numerK).Width / 2 - SpotColorManager.StampAreas(numerK).Width
            End If
            If SpotColorManager.ReadIntSetting(StringResources.StringTable.GetString(21158)) = 3 Then
                SpotColorManager.StampAreas(numerK).Angle = 270	'obrecie podkładki
                SpotColorManager.StampAreas(numerK).X = _pageWidth - SpotColorManager.StampAreas(numerK).Height
                SpotColorManager.StampAreas(numerK).Y = _pageHeight / 2 - SpotColorManager.StampAreas(numerK).Width / 2 + SpotColorManager.StampAreas(numerK).Width
            End If
            TransGroup.Add(SpotColorManager.StampAreas(numerK))
        End If

    End Sub
    ''' <summary>
    ''' Draws a millimetre grid of H_strony by V_strony in 30% black. Lines are drawn every 1 mm at
    ''' width 0.1, again every 5 mm at 0.3, and again every 10 mm at 0.6. Lines on those multiples
    ''' are therefore drawn two or three times, with the thicker one added last.
    ''' </summary>
    Sub Rysuj_Siatke_mm(H_strony As Single, V_strony As Single)
        Dim c As CmykColor
        Dim I As Integer
        c = New CmykColor(0, 0, 0, 0.3)
        For i = 0 To H_strony
            TransGroup.Add(New Line(i * SpotColorManager.PointsPerMillimeter, 0, i * SpotColorManager.PointsPerMillimeter, V_strony * SpotColorManager.PointsPerMillimeter, 0.1, c))
        Next

        For i = 0 To H_strony Step 5
            TransGroup.Add(New Line(i * SpotColorManager.PointsPerMillimeter, 0, i * SpotColorManager.PointsPerMillimeter, V_strony * SpotColorManager.PointsPerMillimeter, 0.3, c))
        Next
        For i = 0 To H_strony Step 10
            TransGroup.Add(New Line(i * SpotColorManager.PointsPerMillimeter, 0, i * SpotColorManager.PointsPerMillimeter, V_strony * SpotColorManager.PointsPerMillimeter, 0.6, c))
        Next
        ' Horizontal lines follow the same three passes over V_strony. Millimetre values are
        ' converted to points with PointsPerMillimeter.
        For i = 0 To V_strony
            TransGroup.Add(New Line(0, i * SpotColorManager.PointsPerMillimeter, H_strony * SpotColorManager.PointsPerMillimeter, i * SpotColorManager.PointsPerMillimeter, 0.1, c))

        Next
        For i = 0 To V_strony Step 5
            TransGroup.Add(New Line(0, i * SpotColorManager.PointsPerMillimeter, H_strony * SpotColorManager.PointsPerMillimeter, i * SpotColorManager.PointsPerMillimeter, 0.3, c))
        Next
        For i = 0 To V_strony Step 10
            TransGroup.Add(New Line(0, i * SpotColorManager.PointsPerMillimeter, H_strony * SpotColorManager.PointsPerMillimeter, i * SpotColorManager.PointsPerMillimeter, 0.6, c))
        Next
    End Sub


End Class
End Namespace
