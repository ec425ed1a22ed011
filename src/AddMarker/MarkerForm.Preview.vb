' Builds the on-screen PDF preview of one page of the loaded file, together with its printing
' marks. Narysuj_podglad is the entry point. It creates MyPage and a new TransGroup, then calls
' helpers such as DodajStrone, DodajMarkery, DodajLinieKorekcyjna and AddFrontEdgeMarker, which
' add elements into that group. It then writes the page to a file and reopens it in Viewer. The
' marker helpers in this file draw into whatever TransGroup is current, so they belong between its
' creation and its addition to MyPage. Sizes and line widths come from SpotColorManager settings
' looked up by StringTable keys, and every shape drawn here uses TabColors(0).
Imports ceTe.DynamicPDF
Imports ceTe.DynamicPDF.PageElements
Imports AppPaths
Imports Common
Imports StringResources

Namespace AddMarker
Partial Public Class MarkerForm
    Inherits Form

    ''' <summary>
    ''' Rebuilds the whole preview from scratch on each call. It does nothing until a file is
    ''' loaded, and nothing while SpotColorManager reports that it is initializing.
    ''' </summary>
    Public Sub Narysuj_podglad()

        If _hasFileLoaded = True And SpotColorManager.IsInitializing = False Then
            ' The current view is captured before Close so that Navigate near the end can return
            ' the reopened preview to the same position.
            _activeView = Viewer.GetCurrentView
            Me.Cursor = Cursors.WaitCursor
            Viewer.Close()

            Oblicz_podglad()
            ' Shows the preview size and the two edge spacings in millimetres. Abs turns negative
            ' point values into positive lengths, and each value is rounded to one decimal.
            lbl_Podglad.Text = StringTable.GetString(21200) & Math.Round(Math.Abs(_pageWidth) * SpotColorManager.MillimetersPerPoint, 1) & StringTable.GetString(21272) & Math.Round(Math.Abs(_pageHeight) * SpotColorManager.MillimetersPerPoint, 1) & StringTable.GetString(21282) & Math.Round(Math.Abs(_firstEdgeSpacing) * SpotColorManager.MillimetersPerPoint, 1) & StringTable.GetString(21388) & Math.Round(Math.Abs(_secondEdgeSpacing) * SpotColorManager.MillimetersPerPoint, 1)
            ' The window title holds the source file name, shortened in the middle to 40
            ' characters by ShortenMiddle, and the size in millimetres of the source page being
            ' previewed.
            Me.Text = StringTable.GetString(20882) & SpotColorManager.ShortenMiddle(IO.Path.GetFileName(SpotColorManager.LastFilePath), 40) & StringTable.GetString(21426) & Math.Round(Math.Abs(SpotColorManager.CurrentPage.Dimensions.Width) * SpotColorManager.MillimetersPerPoint, 1) & StringTable.GetString(21272) & Math.Round(Math.Abs(SpotColorManager.CurrentPage.Dimensions.Height) * SpotColorManager.MillimetersPerPoint, 1)

            ' Boolean setting 12178 chooses the sheet. When it is off, the sheet is exactly the
            ' computed preview size. When it is on, the sheet size comes from two float settings
            ' and the group is centred on it further down.
            If SpotColorManager.ReadBoolSetting(StringTable.GetString(12178)) = False Then
                MyPage = New Page(_pageWidth, _pageHeight, 0)
            Else
                MyPage = New Page(SpotColorManager.ReadFloatSetting(StringTable.GetString(12298)), SpotColorManager.ReadFloatSetting(StringTable.GetString(12408)), 0)
            End If

            ' TransGroup always starts at the origin and spans _pageWidth by _pageHeight. Every
            ' marker helper below places its shapes in this coordinate space.
            TransGroup = New TransformationGroup(0, 0, _pageWidth, _pageHeight, 0)

            If btn_SIATKA.Checked = True Then
                Rysuj_Siatke_mm(_pageWidth, _pageHeight)
            End If

            DodajStrone(SpotColorManager.LastFilePath, CInt(nud_Filepage.Value))

            ' Marker mode 0 marks every page, 1 marks only odd pages and 2 marks only even pages.
            ' The two parity tests exclude each other, so DodajMarkery runs at most once.
            If nud_Filepage.Value Mod 2 = 0 And (_markerMode = 0 Or _markerMode = 2) Then
                DodajMarkery()
            End If
            If nud_Filepage.Value Mod 2 = 1 And (_markerMode = 0 Or _markerMode = 1) Then
                DodajMarkery()
            End If

            ' The correction line follows the same parity test as the markers. Setting 18830 then
            ' narrows it: 0 allows both parities, 2 allows even pages only and 1 allows odd pages
            ' only. A thickness of 0 in setting 18618 suppresses it, and boolean 18652 must also
            ' be on. For example, page 4 with marker mode 0 and setting 18830 = 1 sets the flag to
            ' False, so no line is drawn.
            If nud_Filepage.Value Mod 2 = 0 And (_markerMode = 0 Or _markerMode = 2) Then
                If SpotColorManager.ReadIntSetting(StringTable.GetString(18830)) = 0 Or SpotColorManager.ReadIntSetting(StringTable.GetString(18830)) = 2 Then
                    _needsCorrectionLine = True
                Else
                    _needsCorrectionLine = False
                End If
                If SpotColorManager.ReadFloatSetting(StringTable.GetString(18618)) = 0 Then _needsCorrectionLine = False
                If SpotColorManager.ReadBoolSetting(StringTable.GetString(18652)) = True And _needsCorrectionLine = True Then
                    DodajLinieKorekcyjna()
                End If
            End If
            If nud_Filepage.Value Mod 2 = 1 And (_markerMode = 0 Or _markerMode = 1) Then
                If SpotColorManager.ReadIntSetting(StringTable.GetString(18830)) = 0 Or SpotColorManager.ReadIntSetting(StringTable.GetString(18830)) = 1 Then
                    _needsCorrectionLine = True
                Else
                    _needsCorrectionLine = False
                End If
                If SpotColorManager.ReadFloatSetting(StringTable.GetString(18618)) = 0 Then _needsCorrectionLine = False

                If SpotColorManager.ReadBoolSetting(StringTable.GetString(18652)) = True And _needsCorrectionLine = True Then
                    DodajLinieKorekcyjna()
                End If
            End If

            ' The front-edge marker is added for every previewed page, whatever the marker mode.
            ' It uses the same side setting 21158 that DodajLinieKorekcyjna reads.
            AddFrontEdgeMarker(SpotColorManager.ReadIntSetting(StringTable.GetString(21158)))
            If SpotColorManager.ReadBoolSetting(StringTable.GetString(12178)) = False Then
                MyPage.Elements.Add(TransGroup)
            Else
                ' Centres the group on the fixed sheet. For example, a sheet 600 wide and a group
                ' 500 wide give X = 50. A group larger than the sheet gets a negative offset.
                TransGroup.X = (MyPage.Dimensions.Width - TransGroup.Width) / 2
                TransGroup.Y = (MyPage.Dimensions.Height - TransGroup.Height) / 2
                MyPage.Elements.Add(TransGroup)
            End If


            ' The page is drawn to one file under the install directory and then opened. If either
            ' step throws, the same MyPage is drawn to a second file name and that file is opened
            ' instead.
            Try
                Dim doc As New Document()
                doc.Pages.Add(MyPage)
                doc.Producer = SpotColorManager.PdfProducer
                doc.Creator = SpotColorManager.PdfCreator
                doc.Draw(FileInstaller._targetDirectory & StringTable.GetString(21478))
                Viewer.Open(FileInstaller._targetDirectory & StringTable.GetString(21478))
            Catch ex As Exception
                Dim doc As New Document()
                doc.Pages.Add(MyPage)
                doc.Producer = SpotColorManager.PdfProducer
                doc.Creator = SpotColorManager.PdfCreator
                doc.Draw(FileInstaller._targetDirectory & StringTable.GetString(21500))
                Viewer.Open(FileInstaller._targetDirectory & StringTable.GetString(21500))
            End Try
            UaktualnijOpisyPaneli()
            ' Any error from restoring the earlier view is swallowed, so the cursor reset below
            ' still runs.
            Try
                Viewer.Navigate(_activeView, 0, 0)
            Catch ex As Exception
            End Try

            Me.Cursor = Cursors.Default
        End If

    End Sub
#Region "Path handlers"

    ''' <summary>
    ''' Draws a bar of thickness setting 18618 along one edge of the group. Side setting 21158
    ''' chooses the edge: 1 puts it on the y = 0 edge, 0 on the edge at _pageHeight, 2 on the x = 0
    ''' edge and 3 on the edge at _pageWidth. Any other value draws nothing. At both ends the bar is
    ''' inset by _marginSize plus setting 18982.
    ''' </summary>
    Public Sub DodajLinieKorekcyjna()
        If _needsCorrectionLine = True Then
            If SpotColorManager.ReadIntSetting(StringTable.GetString(21158)) = 1 Then
                ' Example: width 600, margin 10 and setting 18982 = 5 give an offset of 15 and a
                ' length of 600 − 2 × 15 = 570, so the bar runs from x = 15 to x = 585.
                Dim dlugosc As Single = _pageWidth - 2 * (_marginSize + SpotColorManager.ReadFloatSetting(StringTable.GetString(18982)))
                Dim odsuniecie As Single = _marginSize + SpotColorManager.ReadFloatSetting(StringTable.GetString(18982))
                TransGroup.Add(New Rectangle(odsuniecie, 0, dlugosc, SpotColorManager.ReadFloatSetting(StringTable.GetString(18618)), 0, TabColors(0))) 'linia korekcyjna?
            End If
            If SpotColorManager.ReadIntSetting(StringTable.GetString(21158)) = 0 Then 'NA GORZE/DOLE
                Dim dlugosc As Single = _pageWidth - 2 * (_marginSize + SpotColorManager.ReadFloatSetting(StringTable.GetString(18982)))
                Dim odsuniecie As Single = _marginSize + SpotColorManager.ReadFloatSetting(StringTable.GetString(18982))
                ' The bar is shifted back by its own thickness so that it ends flush with the
                ' _pageHeight edge instead of running past it.
                TransGroup.Add(New Rectangle(odsuniecie, _pageHeight - SpotColorManager.ReadFloatSetting(StringTable.GetString(18618)), dlugosc, SpotColorManager.ReadFloatSetting(StringTable.GetString(18618)), 0, TabColors(0))) 'linia korekcyjna?
            End If
            If SpotColorManager.ReadIntSetting(StringTable.GetString(21158)) = 2 Then 'NA PRAWO/LEWO
                Dim odsuniecie As Single = _marginSize + SpotColorManager.ReadFloatSetting(StringTable.GetString(18982))
                Dim dlugosc As Single = _pageHeight - 2 * (_marginSize + SpotColorManager.ReadFloatSetting(StringTable.GetString(18982)))
                TransGroup.Add(New Rectangle(0, odsuniecie, SpotColorManager.ReadFloatSetting(StringTable.GetString(18618)), dlugosc, 0, TabColors(0))) 'linia korekcyjna?
            End If
            If SpotColorManager.ReadIntSetting(StringTable.GetString(21158)) = 3 Then 'NA PRAWO/LEWO
                Dim odsuniecie As Single = _marginSize + SpotColorManager.ReadFloatSetting(StringTable.GetString(18982))
                Dim dlugosc As Single = _pageHeight - 2 * (_marginSize + SpotColorManager.ReadFloatSetting(StringTable.GetString(18982)))
                ' The same shift by the thickness keeps the vertical bar inside the _pageWidth
                ' edge.
                TransGroup.Add(New Rectangle(_pageWidth - SpotColorManager.ReadFloatSetting(StringTable.GetString(18618)), odsuniecie, SpotColorManager.ReadFloatSetting(StringTable.GetString(18618)), dlugosc, 0, TabColors(0))) 'linia korekcyjna?
            End If

        End If
    End Sub

    ''' <summary>
    ''' These loops draw liczba - 2 intermediate markers, at steps 1 to liczba - 2 from the start
    ''' point. Step 0 and step liczba - 1 are left out. For example, start 20, spacing 100 and
    ''' liczba 5 give 120, 220 and 320. A liczba below 3 draws nothing.
    ''' </summary>
    Public Sub RysujMarkeryAPionoweLewe(ByVal wsp_x As Single, ByVal wsp_y As Single, ByVal odstep As Single, ByVal liczba As Integer)
        For f1 = 3 To liczba
            DodajMarkerPosredniALewy(wsp_x, wsp_y + (f1 - 2) * odstep)
        Next
    End Sub
    ''' <summary>
    ''' Same stepping as the left variant: the y coordinate advances and x stays fixed. The
    ''' horizontal variants below step x instead.
    ''' </summary>
    Public Sub RysujMarkeryAPionowePrawe(ByVal wsp_x As Single, ByVal wsp_y As Single, ByVal odstep As Single, ByVal liczba As Integer)
        For f1 = 3 To liczba
            DodajMarkerPosredniAPrawy(wsp_x, wsp_y + (f1 - 2) * odstep)
        Next
    End Sub
    Public Sub RysujMarkeryAPoziomeGorne(ByVal wsp_x As Single, ByVal wsp_y As Single, ByVal odstep As Single, ByVal liczba As Integer)
        For f1 = 3 To liczba
            DodajMarkerPosredniAGorny(wsp_x + (f1 - 2) * odstep, wsp_y)
        Next
    End Sub
    Public Sub RysujMarkeryAPoziomeDolne(ByVal wsp_x As Single, ByVal wsp_y As Single, ByVal odstep As Single, ByVal liczba As Integer)
        For f1 = 3 To liczba
            DodajMarkerPosredniADolny(wsp_x + (f1 - 2) * odstep, wsp_y)
        Next
    End Sub


    ''' <summary>
    ''' The B family repeats the A loops exactly, only calling the B intermediate marker helpers.
    ''' </summary>
    Public Sub RysujMarkeryBPionoweLewe(ByVal wsp_x As Single, ByVal wsp_y As Single, ByVal odstep As Single, ByVal liczba As Integer)
        For f1 = 3 To liczba
            DodajMarkerPosredniBLewy(wsp_x, wsp_y + (f1 - 2) * odstep)
        Next
    End Sub
    Public Sub RysujMarkeryBPionowePrawe(ByVal wsp_x As Single, ByVal wsp_y As Single, ByVal odstep As Single, ByVal liczba As Integer)
        For f1 = 3 To liczba
            DodajMarkerPosredniBPrawy(wsp_x, wsp_y + (f1 - 2) * odstep)
        Next
    End Sub
    Public Sub RysujMarkeryBPoziomeGorne(ByVal wsp_x As Single, ByVal wsp_y As Single, ByVal odstep As Single, ByVal liczba As Integer)
        For f1 = 3 To liczba
            DodajMarkerPosredniBGorny(wsp_x + (f1 - 2) * odstep, wsp_y)
        Next
    End Sub
    Public Sub RysujMarkeryBPoziomeDolne(ByVal wsp_x As Single, ByVal wsp_y As Single, ByVal odstep As Single, ByVal liczba As Integer)
        For f1 = 3 To liczba
            DodajMarkerPosredniBDolny(wsp_x + (f1 - 2) * odstep, wsp_y)
        Next
    End Sub

    ''' <summary>
    ''' The E and C loops use the same step rule, placing circles or squares instead of corner
    ''' marks.
    ''' </summary>
    Public Sub RysujMarkeryEPoziome(ByVal wsp_x As Single, ByVal wsp_y As Single, ByVal odstep As Single, ByVal liczba As Integer)
        For f1 = 3 To liczba
            DodajMarkerE(wsp_x + (f1 - 2) * odstep, wsp_y)
        Next
    End Sub
    Public Sub RysujMarkeryEPionowe(ByVal wsp_x As Single, ByVal wsp_y As Single, ByVal odstep As Single, ByVal liczba As Integer)
        For f1 = 3 To liczba
            DodajMarkerE(wsp_x, wsp_y + (f1 - 2) * odstep)
        Next
    End Sub

    Public Sub RysujMarkeryCPoziome(ByVal wsp_x As Single, ByVal wsp_y As Single, ByVal odstep As Single, ByVal liczba As Integer)
        For f1 = 3 To liczba
            DodajMarkerC(wsp_x + (f1 - 2) * odstep, wsp_y)
        Next
    End Sub
    Public Sub RysujMarkeryCPionowe(ByVal wsp_x As Single, ByVal wsp_y As Single, ByVal odstep As Single, ByVal liczba As Integer)
        For f1 = 3 To liczba
            DodajMarkerC(wsp_x, wsp_y + (f1 - 2) * odstep)
        Next
    End Sub

    ''' <summary>
    ''' Draws a square with side setting 13154, centred on the point. For example, point (100, 200)
    ''' with side 6 gives a 6 by 6 square whose corner is at (97, 197).
    ''' </summary>
    Public Sub DodajMarkerC(ByVal wsp_x As Single, ByVal wsp_y As Single)
        TransGroup.Add(New Rectangle(wsp_x - SpotColorManager.ReadFloatSetting(StringTable.GetString(13154)) / 2, wsp_y - SpotColorManager.ReadFloatSetting(StringTable.GetString(13154)) / 2, SpotColorManager.ReadFloatSetting(StringTable.GetString(13154)), SpotColorManager.ReadFloatSetting(StringTable.GetString(13154)), 0, TabColors(0)))
    End Sub

    ''' <summary>
    ''' Setting 13294 is treated as a diameter, so it is halved to give the radius of a circle
    ''' centred on the point. The same colour is passed for both the border and the fill.
    ''' </summary>
    Public Sub DodajMarkerE(ByVal wsp_x As Single, ByVal wsp_y As Single)
        TransGroup.Add(New Circle(wsp_x, wsp_y, SpotColorManager.ReadFloatSetting(StringTable.GetString(13294)) / 2, TabColors(0), TabColors(0), 0))
    End Sub

    ''' <summary>
    ''' Outlines the rectangle whose opposite corners are the two given points. It uses four
    ''' straight segments that return to the start, with a stroke width from setting 13184 and no
    ''' fill.
    ''' </summary>
    Public Sub DodajMarkerD(ByVal wsp_x1 As Single, ByVal wsp_y1 As Single, ByVal wsp_x2 As Single, ByVal wsp_y2 As Single)
        Dim outline As New Path(wsp_x1, wsp_y1, TabColors(0), Nothing, SpotColorManager.ReadFloatSetting(StringTable.GetString(13184)), LineStyle.Solid, False)
        outline.SubPaths.Add(New LineSubPath(wsp_x2, wsp_y1))
        outline.SubPaths.Add(New LineSubPath(wsp_x2, wsp_y2))
        outline.SubPaths.Add(New LineSubPath(wsp_x1, wsp_y2))
        outline.SubPaths.Add(New LineSubPath(wsp_x1, wsp_y1))
        outline.ClosePath = True
        TransGroup.Add(outline)
    End Sub

    ''' <summary>
    ''' Draws a T-shaped mark from two lines. Setting 13586 picks the style, and any value other
    ''' than 0 or 1 draws nothing. Setting 13750 is the mark size and 13778 the line width.
    ''' </summary>
    Public Sub DodajMarkerPosredniALewy(ByVal wsp_x As Single, ByVal wsp_y As Single)
        If SpotColorManager.ReadIntSetting(StringTable.GetString(13586)) = 0 Then
            ' The horizontal arm stops half a line width short of x + size/2, so the vertical
            ' bar's stroke ends flush at that point. For example, size 10, width 1 and point (50,
            ' 100) give an arm from 45 to 54.5 and a bar at x = 54.5.
            TransGroup.Add(New Line(wsp_x - SpotColorManager.ReadFloatSetting(StringTable.GetString(13750)) / 2, wsp_y, wsp_x + SpotColorManager.ReadFloatSetting(StringTable.GetString(13750)) / 2 - SpotColorManager.ReadFloatSetting(StringTable.GetString(13778)) / 2, wsp_y, SpotColorManager.ReadFloatSetting(StringTable.GetString(13778)), TabColors(0)))
            ' In style 0 the vertical bar spans y ± size/2, which is 95 to 105 in the example
            ' above.
            TransGroup.Add(New Line(wsp_x + SpotColorManager.ReadFloatSetting(StringTable.GetString(13750)) / 2 - SpotColorManager.ReadFloatSetting(StringTable.GetString(13778)) / 2, wsp_y - SpotColorManager.ReadFloatSetting(StringTable.GetString(13750)) / 2, wsp_x + SpotColorManager.ReadFloatSetting(StringTable.GetString(13750)) / 2 - SpotColorManager.ReadFloatSetting(StringTable.GetString(13778)) / 2, wsp_y + SpotColorManager.ReadFloatSetting(StringTable.GetString(13750)) / 2, SpotColorManager.ReadFloatSetting(StringTable.GetString(13778)), TabColors(0)))
        End If
        If SpotColorManager.ReadIntSetting(StringTable.GetString(13586)) = 1 Then
            TransGroup.Add(New Line(wsp_x - SpotColorManager.ReadFloatSetting(StringTable.GetString(13750)) / 2, wsp_y, wsp_x + SpotColorManager.ReadFloatSetting(StringTable.GetString(13750)) / 2 - SpotColorManager.ReadFloatSetting(StringTable.GetString(13778)) / 2, wsp_y, SpotColorManager.ReadFloatSetting(StringTable.GetString(13778)), TabColors(0)))
            ' Style 1 differs only in the vertical bar, which spans y ± size, which is 90 to 110
            ' in the same example.
            TransGroup.Add(New Line(wsp_x + SpotColorManager.ReadFloatSetting(StringTable.GetString(13750)) / 2 - SpotColorManager.ReadFloatSetting(StringTable.GetString(13778)) / 2, wsp_y - SpotColorManager.ReadFloatSetting(StringTable.GetString(13750)), wsp_x + SpotColorManager.ReadFloatSetting(StringTable.GetString(13750)) / 2 - SpotColorManager.ReadFloatSetting(StringTable.GetString(13778)) / 2, wsp_y + SpotColorManager.ReadFloatSetting(StringTable.GetString(13750)), SpotColorManager.ReadFloatSetting(StringTable.GetString(13778)), TabColors(0)))
        End If


    End Sub

#End Region
End Class
End Namespace
