' Exports a loaded PDF with markers added and computes the page layout that the export and the
' preview share. The run handler walks every page: it recomputes scaling and the layout fields,
' then DodajMarkeryDoPlikuPDF writes that page to its own PDF file and records the path in
' ListaStron. Unless a setting turns it off, the page files are then merged into one document and
' deleted once the merge saves. Oblicz_podglad must run before each page is written, because it
' fills the margin, count, mode and size fields the writer reads. AbortRequested is the shared
' stop flag, checked after each page.
Imports ceTe.DynamicPDF
Imports ceTe.DynamicPDF.Merger
Imports ceTe.DynamicPDF.PageElements


Namespace AddMarker
Partial Public Class MarkerForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Number of markers along the first edge, loaded by Oblicz_podglad from the active preset and
    ''' set to 0 for the 21092 preset. A value of 0 or 1 gives a spacing of 0.
    ''' </summary>
    Private _firstEdgeCount As Integer



    ''' <summary>
    ''' Does nothing when no PDF is loaded. Panels and cursor are restored on every path that
    ''' started the run, including a cancelled dialog.
    ''' </summary>
    Private Sub OnRunClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX_Wykonaj.Click
        SpotColorManager.AbortRequested = False
        If SpotColorManager.LastFilePath <> "" Then  'ze jest PDF wybrany
            ' Overwrite prompting is off because the chosen name only seeds the page and merged
            ' file names, which add text to it.
            SaveFileDialog1.OverwritePrompt = False
            If SaveFileDialog1.ShowDialog = DialogResult.OK Then
                Me.Cursor = Cursors.WaitCursor
                aPanel1.Enabled = False
                aPanel2.Enabled = False
                'Pasek postepu
                Me.ProgressBarX1Page.Maximum = nud_Filepage.Maximum
                ' The page selector's maximum is taken as the page count. The bar is shown only
                ' when there is more than one page.
                Me.ProgressBarX1Page.Value = 0
                If Me.ProgressBarX1Page.Maximum > 1 Then Me.ProgressBarX1Page.Visible = True
                ' This gives N+1 slots for N pages. Slot 0 stays unused, so page numbers index the
                ' array directly.
                ReDim ListaStron(nud_Filepage.Maximum)
                For idx As Integer = 1 To nud_Filepage.Maximum
                    Me.ProgressBarX1Page.Value = idx
                    ' VB's / divides in floating point, so page 1 of 3 shows 33.333… followed by
                    ' the resource text, not a rounded figure.
                    ProgressBarX1Page_value.Text = Me.ProgressBarX1Page.Value / Me.ProgressBarX1Page.Maximum * 100 & StringResources.StringTable.GetString(20950)
                    ' The order matters. Scaling for this page comes first, then the layout
                    ' fields, and only then the writer, which reads both.
                    Oblicz_Skalowanie(New ImportedPage(SpotColorManager.CurrentDocument.GetPage(idx)))
                    Oblicz_podglad()
                    DodajMarkeryDoPlikuPDF(SpotColorManager.LastFilePath, SaveFileDialog1.FileName, idx)
                    ' If anything during this page set AbortRequested, the run stops, and the controls
                    ' and cursor are restored before leaving. AbortRequested is cleared before the
                    ' loop so that a stale value does not abort page 1.
                    If SpotColorManager.AbortRequested = True Then
                        Me.ProgressBarX1Page.Visible = False
                        Me.ProgressBarX1Page.Value = 0
                        Me.ProgressBarX2File.Visible = False
                        Me.ProgressBarX2File.Value = 0
                        aPanel1.Enabled = True
                        aPanel2.Enabled = True
                        Me.Cursor = Cursors.Default
                        SpotColorManager.AbortRequested = False
                        Exit Sub
                    End If
                Next idx
                Oblicz_Skalowanie(SpotColorManager.CurrentPage) ' back to the previewed page
                ' When this setting is True, the run stops at the separate page files and no merge
                ' or cleanup takes place.
                If SpotColorManager.ReadBoolSetting(StringResources.StringTable.GetString(20956)) = False Then
                    Dim doc As MergeDocument
                    doc = New MergeDocument()
                    'wygeneruj plik wyjściowy
                    For idx As Integer = 1 To ListaStron.Length - 1
                        If IO.File.Exists(ListaStron(idx)) Then doc.Append(ListaStron(idx)) ' a page not written (reported, or cancelled) is left out
                    Next idx
                    Dim plikWynikowy As String
                    ' OutputFileSuffix holds the value last set while saving a page, so the merged name
                    ' carries the same suffix as the page files.
                    plikWynikowy = IO.Path.GetDirectoryName(SaveFileDialog1.FileName) & StringResources.StringTable.GetString(20992) & IO.Path.GetFileNameWithoutExtension(SaveFileDialog1.FileName) & SpotColorManager.OutputFileSuffix & StringResources.StringTable.GetString(20998)
                    ' Page files are deleted only after a successful save, so a failed merge
                    ' leaves them on disk.
                    If SpotColorManager.SavePdfDocument(doc, plikWynikowy, False, False) = True Then
                        For idx As Integer = 1 To ListaStron.Length - 1
                            If IO.File.Exists(ListaStron(idx)) Then IO.File.Delete(ListaStron(idx))
                        Next idx
                    End If
                End If
                Try : Process.Start(IO.Path.GetDirectoryName(SaveFileDialog1.FileName)) : Catch ex As System.ComponentModel.Win32Exception : End Try ' with no program to show a folder (Mono on Linux) nothing opens
            End If
            Me.ProgressBarX1Page.Visible = False
            Me.ProgressBarX1Page.Value = 0
            aPanel1.Enabled = True
            aPanel2.Enabled = True
            Me.Cursor = Cursors.Default
        End If
        Me.Refresh()
    End Sub
    ''' <summary>
    ''' Builds a one-page document for page NumerStrony of NazwaPliku and saves it next to
    ''' NowaNazwaPliku under a per-page name. It reads the layout fields that Oblicz_podglad set for
    ''' this page.
    ''' </summary>
    Public Sub DodajMarkeryDoPlikuPDF(ByVal NazwaPliku As String, ByVal NowaNazwaPliku As String, ByVal NumerStrony As Integer)
        Dim PlikDoZapisu As Document
        PlikDoZapisu = New Document
        Dim strona As Page
        ' When the 12178 setting is False, the sheet is the computed layout size. Otherwise it is
        ' a fixed size from two settings, and the content group is centred on it further down.
        If SpotColorManager.ReadBoolSetting(StringResources.StringTable.GetString(12178)) = False Then
            strona = New Page(_pageWidth, _pageHeight, 0.0F)
        Else
            strona = New Page(SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(12298)), SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(12408)), 0.0F)
        End If
        ' A new group per call means nothing drawn for the previous page carries over. It is added
        ' to the page only after all marker steps.
        TransGroup = New TransformationGroup(0, 0, _pageWidth, _pageHeight, 0)
        Me.tryb = True
        If SpotColorManager.IsBusy = True Then SpotColorManager.DrawPagePreviewDecorations(strona)
        DodajStrone(NazwaPliku, NumerStrony)
        '-------------------------------------------------------------------------------------
        'Dodaj linie
        If NumerStrony Mod 2 = 0 And (_markerMode = 0 Or _markerMode = 2) Then
            DodajMarkery()
        End If
        If NumerStrony Mod 2 = 1 And (_markerMode = 0 Or _markerMode = 1) Then
            DodajMarkery()
        End If

        'Dodaj linie korekcyjne
        'Parzysta strona
        If NumerStrony Mod 2 = 0 And (_markerMode = 0 Or _markerMode = 2) Then
            ' The 18830 setting restricts correction lines by parity in the same way (0 both, 2
            ' even, 1 odd). They are only considered on pages that already take markers under
            ' _markerMode.
            If SpotColorManager.ReadIntSetting(StringResources.StringTable.GetString(18830)) = 0 Or SpotColorManager.ReadIntSetting(StringResources.StringTable.GetString(18830)) = 2 Then ' Parzysta
                _needsCorrectionLine = True
            Else
                _needsCorrectionLine = False
            End If
            ' A zero value in 18618 turns correction lines off whatever the parity setting says.
            ' The 18652 switch must also be True.
            If SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(18618)) = 0 Then _needsCorrectionLine = False
            If SpotColorManager.ReadBoolSetting(StringResources.StringTable.GetString(18652)) = True And _needsCorrectionLine = True Then
                DodajLinieKorekcyjna()
            End If

        End If
        'Nieparzysta strona
        If NumerStrony Mod 2 = 1 And (_markerMode = 0 Or _markerMode = 1) Then
            If SpotColorManager.ReadIntSetting(StringResources.StringTable.GetString(18830)) = 0 Or SpotColorManager.ReadIntSetting(StringResources.StringTable.GetString(18830)) = 1 Then ' Nieparzysta
                _needsCorrectionLine = True
            Else
                _needsCorrectionLine = False
            End If
            If SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(18618)) = 0 Then _needsCorrectionLine = False
            If SpotColorManager.ReadBoolSetting(StringResources.StringTable.GetString(18652)) = True And _needsCorrectionLine = True Then
                DodajLinieKorekcyjna()
            End If
        End If

        If SpotColorManager.IsBusy = True Then SpotColorManager.DrawPagePreviewDecorations(strona)
        If SpotColorManager.ReadBoolSetting(StringResources.StringTable.GetString(12178)) = False Then
            strona.Elements.Add(TransGroup)
        Else
            ' The group is centred on the fixed sheet. A 600-wide sheet with a 500-wide group
            ' gives X = (600 − 500) / 2 = 50. The result is negative if the group is the larger
            ' one.
            TransGroup.X = (strona.Dimensions.Width - TransGroup.Width) / 2
            TransGroup.Y = (strona.Dimensions.Height - TransGroup.Height) / 2
            strona.Elements.Add(TransGroup)
        End If
        PlikDoZapisu.Pages.Add(strona)

        PlikDoZapisu.Producer = SpotColorManager.PdfProducer
        PlikDoZapisu.Creator = SpotColorManager.PdfCreator
        Dim pliktemp As String

        ' The page tag is resource text 21010 followed by the upper-cased first letter of the
        ' localized word for page.
        Dim prefiksStrony As String = StringResources.StringTable.GetString(21010) & Strings.Left(My.Resources.LocalizedStrings.txtStrona, 1).ToUpper

        ' The suffix is stored on SpotColorManager rather than kept locally, so OnRunClick can
        ' reuse the last value for the merged file name.
        If SpotColorManager.ReadStringSetting(StringResources.StringTable.GetString(21018)) = "" Then 'Gdy prefix jest niezdefiniowany
            SpotColorManager.OutputFileSuffix = StringResources.StringTable.GetString(21042)
        Else 'Gdy prefix jest zdefiniowany
            SpotColorManager.OutputFileSuffix = StringResources.StringTable.GetString(21010) & SpotColorManager.ReadStringSetting(StringResources.StringTable.GetString(21018))
        End If

        ' The name is built from the output folder, the chosen base name, the page tag, the page
        ' number, the suffix and the extension, so each page gets a distinct file.
        pliktemp = IO.Path.GetDirectoryName(NowaNazwaPliku) & StringResources.StringTable.GetString(20992) & IO.Path.GetFileNameWithoutExtension(NowaNazwaPliku) & prefiksStrony & NumerStrony & SpotColorManager.OutputFileSuffix & StringResources.StringTable.GetString(20998)
SprobujPonownie:
        ' Any old file at this path is removed first. If that fails and the file is not locked,
        ' the delete is retried. If it is locked, the method leaves without saving,
        ' ListaStron(NumerStrony) stays empty, and the merge skips the page.
        If SpotColorManager.DeleteFileWithRetry(pliktemp) = False Then
            If SpotColorManager.IsFileLocked = True Then Exit Sub
            GoTo SprobujPonownie
        End If
        If SpotColorManager.IsFileLocked = False Then
            ' IsBusy is passed through to the save call as its last argument.
            SpotColorManager.SavePdfDocument(PlikDoZapisu, pliktemp, False, SpotColorManager.IsBusy)
            ' Records the saved path so the merge and delete steps in OnRunClick can find this
            ' page.
            ListaStron(NumerStrony) = pliktemp
            PlikDoZapisu = Nothing
            strona = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Changing the page selector loads that page as the current one, rescales, and redraws the
    ''' preview. Nothing happens until a PDF has been loaded.
    ''' </summary>
    Private Sub OnPagePreviewChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_Filepage.ValueChanged
        If SpotColorManager.LastFilePath <> "" Then 'ze jest PDF wybrany
            SpotColorManager.CurrentPage = New ImportedPage(SpotColorManager.CurrentDocument.GetPage(nud_Filepage.Value))
            Oblicz_Skalowanie(SpotColorManager.CurrentPage)
            Narysuj_podglad()
        End If
    End Sub

    ''' <summary>
    ''' Loads the active preset's margin, edge counts and marker mode, then derives page size,
    ''' offsets, marker row and column positions, and spacing. If the preset name matches no case,
    ''' or the rotation or direction setting has another value, the affected fields keep their
    ''' previous values.
    ''' </summary>
    Public Sub Oblicz_podglad()
        Me.Cursor = Cursors.WaitCursor
        ' The 21092 preset has no counts; its pages are chosen by its own combo box,
        ' cmt_MarkerStronyD.
        Select Case SpotColorManager.ReadStringSetting(StringResources.StringTable.GetString(21056))
            Case StringResources.StringTable.GetString(2988)
                _marginSize = SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(13750))
                _firstEdgeCount = SpotColorManager.ReadIntSetting(StringResources.StringTable.GetString(13504))
                _secondEdgeCount = SpotColorManager.ReadIntSetting(StringResources.StringTable.GetString(13462))
                _markerMode = SpotColorManager.ReadIntSetting(StringResources.StringTable.GetString(13822))
            Case StringResources.StringTable.GetString(21080)
                _marginSize = SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(13434))
                _firstEdgeCount = SpotColorManager.ReadIntSetting(StringResources.StringTable.GetString(13366))
                _secondEdgeCount = SpotColorManager.ReadIntSetting(StringResources.StringTable.GetString(13324))
                _markerMode = SpotColorManager.ReadIntSetting(StringResources.StringTable.GetString(16850))
            Case StringResources.StringTable.GetString(21086)
                _marginSize = SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(13154))
                _firstEdgeCount = SpotColorManager.ReadIntSetting(StringResources.StringTable.GetString(13114))
                _secondEdgeCount = SpotColorManager.ReadIntSetting(StringResources.StringTable.GetString(13072))

                _markerMode = SpotColorManager.ReadIntSetting(StringResources.StringTable.GetString(17172))
            Case StringResources.StringTable.GetString(21092)
                _marginSize = SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(13184))
                _firstEdgeCount = 0
                _secondEdgeCount = 0
                _markerMode = SpotColorManager.ReadIntSetting("cmt_MarkerStronyD")
            Case StringResources.StringTable.GetString(21098)
                _marginSize = SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(13294))
                _firstEdgeCount = SpotColorManager.ReadIntSetting(StringResources.StringTable.GetString(13254))
                _secondEdgeCount = SpotColorManager.ReadIntSetting(StringResources.StringTable.GetString(13212))

                _markerMode = SpotColorManager.ReadIntSetting(StringResources.StringTable.GetString(17780))
        End Select
        _markerSize = Math.Round(_marginSize * SpotColorManager.MillimetersPerPoint / 10, 1) ' in cm, for the Markery caption


        ' Content size follows rotation. At 0° or 180° it keeps the stored width and height, and
        ' at 90° or 270° they are swapped.
        If SpotColorManager.ReadIntSetting(StringResources.StringTable.GetString(21104)) = 0 Or SpotColorManager.ReadIntSetting(StringResources.StringTable.GetString(21104)) = 180 Then ' obrocenie none lub 180 stopni
            _contentWidth = SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(15830))
            _contentHeight = SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(15788))

        End If

        If SpotColorManager.ReadIntSetting(StringResources.StringTable.GetString(21104)) = 90 Or SpotColorManager.ReadIntSetting(StringResources.StringTable.GetString(21104)) = 270 Then
            _contentWidth = SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(15788))
            _contentHeight = SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(15830))
        End If


        ' Each side adds the 14054 value plus the margin. With 14054 = 5, margin 20 and content
        ' 500 × 700, both offsets are 25 and the page is 550 × 750.
        _leftOffset = SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(14054)) + _marginSize
        _topOffset = SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(14054)) + _marginSize
        _pageWidth = (SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(14054)) + _marginSize) * 2 + _contentWidth
        _pageHeight = (SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(14054)) + _marginSize) * 2 + _contentHeight

        ' A negative 14054 larger than the margin would make the page smaller than its content.
        ' With 14054 = −30 and margin 20, the page would be 480 for content 500, so it is clamped
        ' to 500 and the offset to 0.
        If _pageWidth < _contentWidth Then
            _pageWidth = _contentWidth
            _leftOffset = 0.0
        End If


        If _pageHeight < _contentHeight Then
            _pageHeight = _contentHeight
            _topOffset = 0.0
        End If


        _bottomMargin = _leftOffset + _contentHeight
        _gridStartY = _topOffset + _contentWidth

        ' Marker lines sit half a margin in from each page edge. With margin 20 on a 550 page,
        ' columns run from 10 to 540.
        _firstColumnX = _marginSize / 2
        _lastColumnX = _pageWidth - _marginSize / 2
        _firstRowY = _marginSize / 2
        _lastRowY = _pageHeight - _marginSize / 2

        ' A negative 14054 moves both ends inward by its size. With −30 and margin 20, the first
        ' column moves from 10 to 40.
        If (SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(14054))) < 0 Then
            _firstColumnX = _marginSize / 2 + -SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(14054))
            _lastColumnX = _pageWidth - _marginSize / 2 + SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(14054))
            _firstRowY = _marginSize / 2 + -SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(14054))
            _lastRowY = _pageHeight - _marginSize / 2 + SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(14054))
        End If

        ' For direction values 2 and 3, both edge counts are spread over the column span, so
        ' neither uses a row span. First 10, last 540 and count 6 give 530 / 5 = 106.
        If SpotColorManager.ReadIntSetting(StringResources.StringTable.GetString(21158)) = 2 Or SpotColorManager.ReadIntSetting(StringResources.StringTable.GetString(21158)) = 3 Then
            ' A count of 0 or 1 gives spacing 0 and avoids dividing by zero or by a negative
            ' number.
            If _firstEdgeCount > 1 Then
                _firstEdgeSpacing = (_lastColumnX - _firstColumnX) / (_firstEdgeCount - 1)
            Else
                _firstEdgeSpacing = 0
            End If
            If _secondEdgeCount > 1 Then
                _secondEdgeSpacing = (_lastColumnX - _firstColumnX) / (_secondEdgeCount - 1)
            Else
                _secondEdgeSpacing = 0
            End If
        End If

        ' For values 0 and 1, the span runs from the first row to the last, so the spacing is
        ' negative. Rows 10 to 740 with count 5 give −730 / 4 = −182.5.
        If SpotColorManager.ReadIntSetting(StringResources.StringTable.GetString(21158)) = 0 Or SpotColorManager.ReadIntSetting(StringResources.StringTable.GetString(21158)) = 1 Then
            If _firstEdgeCount > 1 Then
                _firstEdgeSpacing = (_firstRowY - _lastRowY) / (_firstEdgeCount - 1)
            Else
                _firstEdgeSpacing = 0
            End If
            If _secondEdgeCount > 1 Then
                _secondEdgeSpacing = (_firstRowY - _lastRowY) / (_secondEdgeCount - 1)
            Else
                _secondEdgeSpacing = 0
            End If
        End If


    End Sub
End Class

End Namespace
