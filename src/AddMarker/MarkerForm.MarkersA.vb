' Adds small stroked markers centred on a point (wsp_x, wsp_y) to TransGroup, as DynamicPDF Line
' or Path elements drawn in TabColors(0). Each method reads its length L (the setting keyed by
' string entry 13750) and stroke width W (entry 13778) from SpotColorManager each time it uses
' them, so a changed setting takes effect on the next call. The three T-shaped markers change size
' with the integer setting keyed by entry 13586; the four L-shaped corner markers ignore that
' setting. The W/2 offsets place the outer edge of a stroke on the edge of the L-sized box around
' the point. TransGroup and TabColors must be set up before any call.
Namespace AddMarker
Partial Public Class MarkerForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws a T on its side: a bar parallel to the y axis on the low-x side of the point, with an
    ''' arm running from it to x + L/2. Only mode values 0 and 1 draw anything; any other value adds
    ''' nothing.
    ''' </summary>
    Public Sub DodajMarkerPosredniAPrawy(ByVal wsp_x As Single, ByVal wsp_y As Single)
        ' Mode 0 makes the bar L long. With L = 10, W = 2 and point (100, 50), the arm runs from x
        ' 96 to 105 at y 50, and the bar sits at x 96 from y 45 to 55.
        If SpotColorManager.ReadIntSetting(StringTable.GetString(13586)) = 0 Then
            ' The start x is inset by W/2 so the bar's stroke, centred on x 96 and 2 wide, has its
            ' outer edge at 95, which is x - L/2.
            TransGroup.Add(New ceTe.DynamicPDF.PageElements.Line(wsp_x - SpotColorManager.ReadFloatSetting(StringTable.GetString(13750)) / 2.0F + SpotColorManager.ReadFloatSetting(StringTable.GetString(13778)) / 2.0F, wsp_y, wsp_x + SpotColorManager.ReadFloatSetting(StringTable.GetString(13750)) / 2.0F, wsp_y, SpotColorManager.ReadFloatSetting(StringTable.GetString(13778)), TabColors(0)))
            TransGroup.Add(New ceTe.DynamicPDF.PageElements.Line(wsp_x - SpotColorManager.ReadFloatSetting(StringTable.GetString(13750)) / 2.0F + SpotColorManager.ReadFloatSetting(StringTable.GetString(13778)) / 2.0F, wsp_y - SpotColorManager.ReadFloatSetting(StringTable.GetString(13750)) / 2.0F, wsp_x - SpotColorManager.ReadFloatSetting(StringTable.GetString(13750)) / 2.0F + SpotColorManager.ReadFloatSetting(StringTable.GetString(13778)) / 2.0F, wsp_y + SpotColorManager.ReadFloatSetting(StringTable.GetString(13750)) / 2.0F, SpotColorManager.ReadFloatSetting(StringTable.GetString(13778)), TabColors(0)))
        End If

        ' Mode 1 keeps the same arm but doubles the bar to 2L, from y 40 to 60 in the example
        ' above.
        If SpotColorManager.ReadIntSetting(StringTable.GetString(13586)) = 1 Then
            TransGroup.Add(New ceTe.DynamicPDF.PageElements.Line(wsp_x - SpotColorManager.ReadFloatSetting(StringTable.GetString(13750)) / 2.0F + SpotColorManager.ReadFloatSetting(StringTable.GetString(13778)) / 2.0F, wsp_y, wsp_x + SpotColorManager.ReadFloatSetting(StringTable.GetString(13750)) / 2.0F, wsp_y, SpotColorManager.ReadFloatSetting(StringTable.GetString(13778)), TabColors(0)))
            TransGroup.Add(New ceTe.DynamicPDF.PageElements.Line(wsp_x - SpotColorManager.ReadFloatSetting(StringTable.GetString(13750)) / 2.0F + SpotColorManager.ReadFloatSetting(StringTable.GetString(13778)) / 2.0F, wsp_y - SpotColorManager.ReadFloatSetting(StringTable.GetString(13750)), wsp_x - SpotColorManager.ReadFloatSetting(StringTable.GetString(13750)) / 2.0F + SpotColorManager.ReadFloatSetting(StringTable.GetString(13778)) / 2.0F, wsp_y + SpotColorManager.ReadFloatSetting(StringTable.GetString(13750)), SpotColorManager.ReadFloatSetting(StringTable.GetString(13778)), TabColors(0)))
        End If
    End Sub

    ''' <summary>
    ''' Draws a T with its crossbar at the larger-y end and a stem that runs from y - L/2 to meet
    ''' it. Mode 1 doubles only the crossbar's width.
    ''' </summary>
    Public Sub DodajMarkerPosredniAGorny(ByVal wsp_x As Single, ByVal wsp_y As Single)
        Dim wsp_y1 As Single
        ' Crossbar y, inset by W/2 from y + L/2 so the stroke's outer edge lies on the box edge.
        ' With L = 10, W = 2 and y = 50, wsp_y1 = 54.
        wsp_y1 = wsp_y + SpotColorManager.ReadFloatSetting(StringTable.GetString(13750)) / 2.0F - SpotColorManager.ReadFloatSetting(StringTable.GetString(13778)) / 2.0F

        If SpotColorManager.ReadIntSetting(StringTable.GetString(13586)) = 0 Then
            ' The crossbar runs from x - L/2 to x + L/2 (95 to 105 for x = 100). The stem then
            ' runs at x from 45 to 54 and ends on the crossbar's centre line.
            TransGroup.Add(New ceTe.DynamicPDF.PageElements.Line(wsp_x - SpotColorManager.ReadFloatSetting(StringTable.GetString(13750)) / 2.0F, wsp_y1, wsp_x + SpotColorManager.ReadFloatSetting(StringTable.GetString(13750)) / 2.0F, wsp_y1, SpotColorManager.ReadFloatSetting(StringTable.GetString(13778)), TabColors(0)))
            TransGroup.Add(New ceTe.DynamicPDF.PageElements.Line(wsp_x, wsp_y - SpotColorManager.ReadFloatSetting(StringTable.GetString(13750)) / 2.0F, wsp_x, wsp_y1, SpotColorManager.ReadFloatSetting(StringTable.GetString(13778)), TabColors(0)))
        End If

        If SpotColorManager.ReadIntSetting(StringTable.GetString(13586)) = 1 Then
            ' Mode 1 spans x - L to x + L (90 to 110), twice the mode 0 width; the stem does not
            ' change.
            TransGroup.Add(New ceTe.DynamicPDF.PageElements.Line(wsp_x - SpotColorManager.ReadFloatSetting(StringTable.GetString(13750)), wsp_y1, wsp_x + SpotColorManager.ReadFloatSetting(StringTable.GetString(13750)), wsp_y1, SpotColorManager.ReadFloatSetting(StringTable.GetString(13778)), TabColors(0)))
            TransGroup.Add(New ceTe.DynamicPDF.PageElements.Line(wsp_x, wsp_y - SpotColorManager.ReadFloatSetting(StringTable.GetString(13750)) / 2.0F, wsp_x, wsp_y1, SpotColorManager.ReadFloatSetting(StringTable.GetString(13778)), TabColors(0)))
        End If
    End Sub

    ''' <summary>
    ''' Mirror of DodajMarkerPosredniAGorny: the crossbar sits at the smaller-y end and the stem
    ''' runs toward larger y.
    ''' </summary>
    Public Sub DodajMarkerPosredniADolny(ByVal wsp_x As Single, ByVal wsp_y As Single)
        Dim wsp_y1 As Single
        ' With L = 10, W = 2 and y = 50, wsp_y1 = 46.
        wsp_y1 = wsp_y - SpotColorManager.ReadFloatSetting(StringTable.GetString(13750)) / 2.0F + SpotColorManager.ReadFloatSetting(StringTable.GetString(13778)) / 2.0F

        If SpotColorManager.ReadIntSetting(StringTable.GetString(13586)) = 0 Then
            TransGroup.Add(New ceTe.DynamicPDF.PageElements.Line(wsp_x - SpotColorManager.ReadFloatSetting(StringTable.GetString(13750)) / 2.0F, wsp_y1, wsp_x + SpotColorManager.ReadFloatSetting(StringTable.GetString(13750)) / 2.0F, wsp_y1, SpotColorManager.ReadFloatSetting(StringTable.GetString(13778)), TabColors(0)))
            ' The stem ends at wsp_y1 + L - W/2, which works out to y + L/2: 46 + 10 - 1 = 55.
            TransGroup.Add(New ceTe.DynamicPDF.PageElements.Line(wsp_x, wsp_y1, wsp_x, wsp_y1 + SpotColorManager.ReadFloatSetting(StringTable.GetString(13750)) - SpotColorManager.ReadFloatSetting(StringTable.GetString(13778)) / 2.0F, SpotColorManager.ReadFloatSetting(StringTable.GetString(13778)), TabColors(0)))
        End If

        If SpotColorManager.ReadIntSetting(StringTable.GetString(13586)) = 1 Then
            ' Mode 1 doubles the crossbar so it runs from x - L to x + L; the stem is the same as
            ' in mode 0.
            TransGroup.Add(New ceTe.DynamicPDF.PageElements.Line(wsp_x - SpotColorManager.ReadFloatSetting(StringTable.GetString(13750)), wsp_y1, wsp_x + SpotColorManager.ReadFloatSetting(StringTable.GetString(13750)), wsp_y1, SpotColorManager.ReadFloatSetting(StringTable.GetString(13778)), TabColors(0)))
            TransGroup.Add(New ceTe.DynamicPDF.PageElements.Line(wsp_x, wsp_y1, wsp_x, wsp_y1 + SpotColorManager.ReadFloatSetting(StringTable.GetString(13750)) - SpotColorManager.ReadFloatSetting(StringTable.GetString(13778)) / 2.0F, SpotColorManager.ReadFloatSetting(StringTable.GetString(13778)), TabColors(0)))
        End If
    End Sub

    ''' <summary>
    ''' Corner marker: one open path with its corner at the larger-x, larger-y corner of the L-sized
    ''' box and arms that reach back to x - L/2 and y - L/2.
    ''' </summary>
    Public Sub DodajMarkerA_LG(ByVal wsp_x As Single, ByVal wsp_y As Single)
        Dim wsp_x1 As Single
        Dim wsp_y1 As Single

        ' Both corner coordinates are inset by W/2. With L = 10, W = 2 and point (100, 50), the
        ' corner is (104, 54), the start (95, 54) and the end (104, 45).
        wsp_x1 = wsp_x + SpotColorManager.ReadFloatSetting(StringTable.GetString(13750)) / 2.0F - SpotColorManager.ReadFloatSetting(StringTable.GetString(13778)) / 2.0F
        wsp_y1 = wsp_y + SpotColorManager.ReadFloatSetting(StringTable.GetString(13750)) / 2.0F - SpotColorManager.ReadFloatSetting(StringTable.GetString(13778)) / 2.0F

        ' No fill colour is given and the final False leaves the path unclosed, so only the two
        ' arms are stroked.
        Dim path As New ceTe.DynamicPDF.PageElements.Path(wsp_x1 - SpotColorManager.ReadFloatSetting(StringTable.GetString(13750)) + SpotColorManager.ReadFloatSetting(StringTable.GetString(13778)) / 2.0F, wsp_y1, _
TabColors(0), Nothing, SpotColorManager.ReadFloatSetting(StringTable.GetString(13778)), ceTe.DynamicPDF.LineStyle.Solid, False)

        path.SubPaths.Add(New ceTe.DynamicPDF.PageElements.LineSubPath(wsp_x1, wsp_y1))
        path.SubPaths.Add(New ceTe.DynamicPDF.PageElements.LineSubPath(wsp_x1, wsp_y1 - SpotColorManager.ReadFloatSetting(StringTable.GetString(13750)) + SpotColorManager.ReadFloatSetting(StringTable.GetString(13778)) / 2.0F))
        TransGroup.Add(path)
    End Sub

    ''' <summary>
    ''' Same shape with the corner at smaller x and larger y. In the example the path starts at (96,
    ''' 45), turns at (96, 54) and ends at (105, 54).
    ''' </summary>
    Public Sub DodajMarkerA_PG(ByVal wsp_x As Single, ByVal wsp_y As Single)
        Dim wsp_x1 As Single
        Dim wsp_y1 As Single

        wsp_x1 = wsp_x - SpotColorManager.ReadFloatSetting(StringTable.GetString(13750)) / 2.0F + SpotColorManager.ReadFloatSetting(StringTable.GetString(13778)) / 2.0F
        wsp_y1 = wsp_y + SpotColorManager.ReadFloatSetting(StringTable.GetString(13750)) / 2.0F - SpotColorManager.ReadFloatSetting(StringTable.GetString(13778)) / 2.0F

        Dim path As New ceTe.DynamicPDF.PageElements.Path(wsp_x1, wsp_y1 - SpotColorManager.ReadFloatSetting(StringTable.GetString(13750)) + SpotColorManager.ReadFloatSetting(StringTable.GetString(13778)) / 2.0F, _
TabColors(0), Nothing, SpotColorManager.ReadFloatSetting(StringTable.GetString(13778)), ceTe.DynamicPDF.LineStyle.Solid, False)

        path.SubPaths.Add(New ceTe.DynamicPDF.PageElements.LineSubPath(wsp_x1, wsp_y1))
        path.SubPaths.Add(New ceTe.DynamicPDF.PageElements.LineSubPath(wsp_x1 + SpotColorManager.ReadFloatSetting(StringTable.GetString(13750)) - SpotColorManager.ReadFloatSetting(StringTable.GetString(13778)) / 2.0F, wsp_y1))
        TransGroup.Add(path)
    End Sub

    ''' <summary>
    ''' Corner at larger x and smaller y. For the same example the path starts at (95, 46), turns at
    ''' (104, 46) and ends at (104, 55).
    ''' </summary>
    Public Sub DodajMarkerA_LD(ByVal wsp_x As Single, ByVal wsp_y As Single)

        Dim wsp_x1 As Single
        Dim wsp_y1 As Single

        wsp_x1 = wsp_x + SpotColorManager.ReadFloatSetting(StringTable.GetString(13750)) / 2.0F - SpotColorManager.ReadFloatSetting(StringTable.GetString(13778)) / 2.0F
        wsp_y1 = wsp_y - SpotColorManager.ReadFloatSetting(StringTable.GetString(13750)) / 2.0F + SpotColorManager.ReadFloatSetting(StringTable.GetString(13778)) / 2.0F
        ' x - L/2 here equals wsp_x1 - L + W/2, the form the other corner methods use for their
        ' start point.
        Dim path As New ceTe.DynamicPDF.PageElements.Path(wsp_x - SpotColorManager.ReadFloatSetting(StringTable.GetString(13750)) / 2.0F, wsp_y1, _
TabColors(0), Nothing, SpotColorManager.ReadFloatSetting(StringTable.GetString(13778)), ceTe.DynamicPDF.LineStyle.Solid, False)

        path.SubPaths.Add(New ceTe.DynamicPDF.PageElements.LineSubPath(wsp_x1, wsp_y1))
        path.SubPaths.Add(New ceTe.DynamicPDF.PageElements.LineSubPath(wsp_x1, wsp_y1 + SpotColorManager.ReadFloatSetting(StringTable.GetString(13750)) - SpotColorManager.ReadFloatSetting(StringTable.GetString(13778)) / 2.0F))
        TransGroup.Add(path)

    End Sub

    ''' <summary>
    ''' Corner at smaller x and smaller y. For the same example the path starts at (96, 55), turns
    ''' at (96, 46) and ends at (105, 46).
    ''' </summary>
    Public Sub DodajMarkerA_PD(ByVal wsp_x As Single, ByVal wsp_y As Single)
        Dim wsp_x1 As Single
        Dim wsp_y1 As Single

        wsp_x1 = wsp_x - SpotColorManager.ReadFloatSetting(StringTable.GetString(13750)) / 2.0F + SpotColorManager.ReadFloatSetting(StringTable.GetString(13778)) / 2.0F
        wsp_y1 = wsp_y - SpotColorManager.ReadFloatSetting(StringTable.GetString(13750)) / 2.0F + SpotColorManager.ReadFloatSetting(StringTable.GetString(13778)) / 2.0F

        Dim path As New ceTe.DynamicPDF.PageElements.Path(wsp_x1, wsp_y1 + SpotColorManager.ReadFloatSetting(StringTable.GetString(13750)) - SpotColorManager.ReadFloatSetting(StringTable.GetString(13778)) / 2.0F, _
TabColors(0), Nothing, SpotColorManager.ReadFloatSetting(StringTable.GetString(13778)), ceTe.DynamicPDF.LineStyle.Solid, False)

        path.SubPaths.Add(New ceTe.DynamicPDF.PageElements.LineSubPath(wsp_x1, wsp_y1))
        ' The arm ends at x + L/2 (105), and the corner stroke's outer edge is at 95, so the
        ' marker spans L across, as the other corner markers do.
        path.SubPaths.Add(New ceTe.DynamicPDF.PageElements.LineSubPath(wsp_x1 + SpotColorManager.ReadFloatSetting(StringTable.GetString(13750)) - SpotColorManager.ReadFloatSetting(StringTable.GetString(13778)) / 2.0F, wsp_y1))
        TransGroup.Add(path)
    End Sub

End Class
End Namespace
