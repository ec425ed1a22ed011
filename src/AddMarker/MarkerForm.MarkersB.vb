' Builds small two-stroke marker shapes, T shapes and L corners, from DynamicPDF line and path
' elements, and appends them to the shared TransGroup collection at a given point. Each method
' reads its geometry from SpotColorManager every time it is called. LOGO_Lesy is the stroke width,
' LOGO_Prom sets the arm length, and LOGO_Leya (0 or 1) selects a shorter or longer bar in the
' T-shaped markers. All strokes use TabColors(0), so TabColors and TransGroup must be set up
' before any call. Elements accumulate in TransGroup in call order, and the caller builds a full
' mark set by calling these methods at each position.
Namespace AddMarker
Partial Public Class MarkerForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws a T: a horizontal arm from the point toward larger x, of length Prom − Lesy/2, plus a
    ''' vertical bar centred on the point. With Lesy = 1, Prom = 10 at (100, 50), the arm ends at x
    ''' = 109.5. The bar spans y 45–55 in mode 0 and y 40–60 in mode 1. A LOGO_Leya value other than
    ''' 0 or 1 adds nothing.
    ''' </summary>
    Public Sub DodajMarkerPosredniBLewy(ByVal wsp_x As Single, ByVal wsp_y As Single)
        ' In mode 0 the bar's half-length is Prom/2, so the whole bar is Prom long.
        If (SpotColorManager.ReadIntSetting("LOGO_Leya") = 0) Then
            ' Subtracting Lesy/2 shortens the arm by half the stroke width.
            TransGroup.Add(New ceTe.DynamicPDF.PageElements.Line(wsp_x, wsp_y, wsp_x - SpotColorManager.ReadFloatSetting("LOGO_Lesy") / 2 + SpotColorManager.ReadFloatSetting("LOGO_Prom"), wsp_y, SpotColorManager.ReadFloatSetting("LOGO_Lesy"), Me.TabColors(0)))
            TransGroup.Add(New ceTe.DynamicPDF.PageElements.Line(wsp_x, wsp_y - SpotColorManager.ReadFloatSetting("LOGO_Prom") / 2, wsp_x, wsp_y + SpotColorManager.ReadFloatSetting("LOGO_Prom") / 2, SpotColorManager.ReadFloatSetting("LOGO_Lesy"), Me.TabColors(0)))
        End If
        ' Mode 1 keeps the same arm but doubles the bar to 2 × Prom. The two tests exclude each
        ' other, so at most one pair of lines is added per call.
        If (SpotColorManager.ReadIntSetting("LOGO_Leya") = 1) Then
            TransGroup.Add(New ceTe.DynamicPDF.PageElements.Line(wsp_x, wsp_y, wsp_x - SpotColorManager.ReadFloatSetting("LOGO_Lesy") / 2 + SpotColorManager.ReadFloatSetting("LOGO_Prom"), wsp_y, SpotColorManager.ReadFloatSetting("LOGO_Lesy"), Me.TabColors(0)))
            TransGroup.Add(New ceTe.DynamicPDF.PageElements.Line(wsp_x, wsp_y - SpotColorManager.ReadFloatSetting("LOGO_Prom"), wsp_x, wsp_y + SpotColorManager.ReadFloatSetting("LOGO_Prom"), SpotColorManager.ReadFloatSetting("LOGO_Lesy"), Me.TabColors(0)))
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the previous method: the arm runs from x + Lesy/2 − Prom to the point, so it
    ''' points toward smaller x. The vertical bar is the same in both methods. Lesy = 1, Prom = 10,
    ''' x = 100 gives an arm from 90.5 to 100.
    ''' </summary>
    Public Sub DodajMarkerPosredniBPrawy(ByVal wsp_x As Single, ByVal wsp_y As Single)
        If (SpotColorManager.ReadIntSetting("LOGO_Leya") = 0) Then
            TransGroup.Add(New ceTe.DynamicPDF.PageElements.Line(wsp_x + SpotColorManager.ReadFloatSetting("LOGO_Lesy") / 2 - SpotColorManager.ReadFloatSetting("LOGO_Prom"), wsp_y, wsp_x, wsp_y, SpotColorManager.ReadFloatSetting("LOGO_Lesy"), Me.TabColors(0)))
            TransGroup.Add(New ceTe.DynamicPDF.PageElements.Line(wsp_x, wsp_y - SpotColorManager.ReadFloatSetting("LOGO_Prom") / 2, wsp_x, wsp_y + SpotColorManager.ReadFloatSetting("LOGO_Prom") / 2, SpotColorManager.ReadFloatSetting("LOGO_Lesy"), Me.TabColors(0)))
        End If
        ' Only the bar length differs from mode 0.
        If (SpotColorManager.ReadIntSetting("LOGO_Leya") = 1) Then
            TransGroup.Add(New ceTe.DynamicPDF.PageElements.Line(wsp_x + SpotColorManager.ReadFloatSetting("LOGO_Lesy") / 2 - SpotColorManager.ReadFloatSetting("LOGO_Prom"), wsp_y, wsp_x, wsp_y, SpotColorManager.ReadFloatSetting("LOGO_Lesy"), Me.TabColors(0)))
            TransGroup.Add(New ceTe.DynamicPDF.PageElements.Line(wsp_x, wsp_y - SpotColorManager.ReadFloatSetting("LOGO_Prom"), wsp_x, wsp_y + SpotColorManager.ReadFloatSetting("LOGO_Prom"), SpotColorManager.ReadFloatSetting("LOGO_Lesy"), Me.TabColors(0)))
        End If

    End Sub

    ''' <summary>
    ''' Here the bar is horizontal and the arm vertical. The bar spans x ± Prom/2 in mode 0 and x ±
    ''' Prom in mode 1. The arm runs from the point to y − Lesy/2 + Prom, toward larger y.
    ''' </summary>
    Public Sub DodajMarkerPosredniBGorny(ByVal wsp_x As Single, ByVal wsp_y As Single)
        If (SpotColorManager.ReadIntSetting("LOGO_Leya") = 0) Then
            TransGroup.Add(New ceTe.DynamicPDF.PageElements.Line(wsp_x - SpotColorManager.ReadFloatSetting("LOGO_Prom") / 2, wsp_y, wsp_x + SpotColorManager.ReadFloatSetting("LOGO_Prom") / 2, wsp_y, SpotColorManager.ReadFloatSetting("LOGO_Lesy"), Me.TabColors(0)))
            ' With Prom = 10, Lesy = 1 and y = 50, the arm ends at y = 59.5. A Prom smaller than
            ' Lesy/2 would flip it to the other side of the point.
            TransGroup.Add(New ceTe.DynamicPDF.PageElements.Line(wsp_x, wsp_y, wsp_x, wsp_y - SpotColorManager.ReadFloatSetting("LOGO_Lesy") / 2 + SpotColorManager.ReadFloatSetting("LOGO_Prom"), SpotColorManager.ReadFloatSetting("LOGO_Lesy"), Me.TabColors(0)))
        End If
        If (SpotColorManager.ReadIntSetting("LOGO_Leya") = 1) Then
            TransGroup.Add(New ceTe.DynamicPDF.PageElements.Line(wsp_x - SpotColorManager.ReadFloatSetting("LOGO_Prom"), wsp_y, wsp_x + SpotColorManager.ReadFloatSetting("LOGO_Prom"), wsp_y, SpotColorManager.ReadFloatSetting("LOGO_Lesy"), Me.TabColors(0)))
            TransGroup.Add(New ceTe.DynamicPDF.PageElements.Line(wsp_x, wsp_y, wsp_x, wsp_y - SpotColorManager.ReadFloatSetting("LOGO_Lesy") / 2 + SpotColorManager.ReadFloatSetting("LOGO_Prom"), SpotColorManager.ReadFloatSetting("LOGO_Lesy"), Me.TabColors(0)))
        End If

    End Sub

    ''' <summary>
    ''' Draws an open L corner as one path, so both arms share a single stroke with a join at the
    ''' point. The path starts at the end of the vertical arm, y + Prom − Lesy/2, goes to the
    ''' corner, then runs the same length toward larger x.
    ''' </summary>
    Public Sub DodajMarkerB_LG(ByVal wsp_x As Single, ByVal wsp_y As Single)
        ' A fill colour of Nothing leaves the shape unfilled, and False keeps the path open. The
        ' stroke is solid and Lesy wide.
        Dim path As New ceTe.DynamicPDF.PageElements.Path(wsp_x, wsp_y + SpotColorManager.ReadFloatSetting("LOGO_Prom") - SpotColorManager.ReadFloatSetting("LOGO_Lesy") / 2, Me.TabColors(0), Nothing, SpotColorManager.ReadFloatSetting("LOGO_Lesy"), ceTe.DynamicPDF.LineStyle.Solid, False)
        path.SubPaths.Add(New ceTe.DynamicPDF.PageElements.LineSubPath(wsp_x, wsp_y))
        path.SubPaths.Add(New ceTe.DynamicPDF.PageElements.LineSubPath(wsp_x + SpotColorManager.ReadFloatSetting("LOGO_Prom") - SpotColorManager.ReadFloatSetting("LOGO_Lesy") / 2, wsp_y))
        TransGroup.Add(path)
    End Sub

    ''' <summary>
    ''' The same kind of L, started from the horizontal end at x − Prom + Lesy/2. It turns at the
    ''' point and runs toward larger y.
    ''' </summary>
    Public Sub DodajMarkerB_PG(ByVal wsp_x As Single, ByVal wsp_y As Single)
        Dim path As New ceTe.DynamicPDF.PageElements.Path(wsp_x - SpotColorManager.ReadFloatSetting("LOGO_Prom") + SpotColorManager.ReadFloatSetting("LOGO_Lesy") / 2, wsp_y, Me.TabColors(0), Nothing, SpotColorManager.ReadFloatSetting("LOGO_Lesy"), ceTe.DynamicPDF.LineStyle.Solid, False)
        path.SubPaths.Add(New ceTe.DynamicPDF.PageElements.LineSubPath(wsp_x, wsp_y))
        path.SubPaths.Add(New ceTe.DynamicPDF.PageElements.LineSubPath(wsp_x, wsp_y + SpotColorManager.ReadFloatSetting("LOGO_Prom") - SpotColorManager.ReadFloatSetting("LOGO_Lesy") / 2))
        TransGroup.Add(path)
    End Sub

    ''' <summary>
    ''' Counterpart of the DodajMarkerPosredniBGorny method, with the vertical arm pointing toward
    ''' smaller y. The arm ends at y + Lesy/2 − Prom, for example 40.5 for y = 50, Prom = 10, Lesy =
    ''' 1. The horizontal bar matches that method in both modes.
    ''' </summary>
    Public Sub DodajMarkerPosredniBDolny(ByVal wsp_x As Single, ByVal wsp_y As Single)
        If (SpotColorManager.ReadIntSetting("LOGO_Leya") = 0) Then
            TransGroup.Add(New ceTe.DynamicPDF.PageElements.Line(wsp_x - SpotColorManager.ReadFloatSetting("LOGO_Prom") / 2, wsp_y, wsp_x + SpotColorManager.ReadFloatSetting("LOGO_Prom") / 2, wsp_y, SpotColorManager.ReadFloatSetting("LOGO_Lesy"), Me.TabColors(0)))
            TransGroup.Add(New ceTe.DynamicPDF.PageElements.Line(wsp_x, wsp_y, wsp_x, wsp_y + SpotColorManager.ReadFloatSetting("LOGO_Lesy") / 2 - SpotColorManager.ReadFloatSetting("LOGO_Prom"), SpotColorManager.ReadFloatSetting("LOGO_Lesy"), Me.TabColors(0)))
        End If
        If (SpotColorManager.ReadIntSetting("LOGO_Leya") = 1) Then
            TransGroup.Add(New ceTe.DynamicPDF.PageElements.Line(wsp_x - SpotColorManager.ReadFloatSetting("LOGO_Prom"), wsp_y, wsp_x + SpotColorManager.ReadFloatSetting("LOGO_Prom"), wsp_y, SpotColorManager.ReadFloatSetting("LOGO_Lesy"), Me.TabColors(0)))
            TransGroup.Add(New ceTe.DynamicPDF.PageElements.Line(wsp_x, wsp_y, wsp_x, wsp_y + SpotColorManager.ReadFloatSetting("LOGO_Lesy") / 2 - SpotColorManager.ReadFloatSetting("LOGO_Prom"), SpotColorManager.ReadFloatSetting("LOGO_Lesy"), Me.TabColors(0)))
        End If

    End Sub

    ''' <summary>
    ''' L corner with its vertical arm toward smaller y and its horizontal arm toward larger x. Both
    ''' arms are Prom − Lesy/2 long.
    ''' </summary>
    Public Sub DodajMarkerB_LD(ByVal wsp_x As Single, ByVal wsp_y As Single)
        Dim path As New ceTe.DynamicPDF.PageElements.Path(wsp_x, wsp_y - SpotColorManager.ReadFloatSetting("LOGO_Prom") + SpotColorManager.ReadFloatSetting("LOGO_Lesy") / 2, Me.TabColors(0), Nothing, SpotColorManager.ReadFloatSetting("LOGO_Lesy"), ceTe.DynamicPDF.LineStyle.Solid, False)
        path.SubPaths.Add(New ceTe.DynamicPDF.PageElements.LineSubPath(wsp_x, wsp_y))
        path.SubPaths.Add(New ceTe.DynamicPDF.PageElements.LineSubPath(wsp_x + SpotColorManager.ReadFloatSetting("LOGO_Prom") - SpotColorManager.ReadFloatSetting("LOGO_Lesy") / 2, wsp_y))
        TransGroup.Add(path)
    End Sub

    ''' <summary>
    ''' Uses the same start point and corner as the previous method. Only the last segment differs:
    ''' the horizontal arm runs toward smaller x.
    ''' </summary>
    Public Sub DodajMarkerB_PD(ByVal wsp_x As Single, ByVal wsp_y As Single)
        Dim path As New ceTe.DynamicPDF.PageElements.Path(wsp_x, wsp_y - SpotColorManager.ReadFloatSetting("LOGO_Prom") + SpotColorManager.ReadFloatSetting("LOGO_Lesy") / 2, Me.TabColors(0), Nothing, SpotColorManager.ReadFloatSetting("LOGO_Lesy"), ceTe.DynamicPDF.LineStyle.Solid, False)
        path.SubPaths.Add(New ceTe.DynamicPDF.PageElements.LineSubPath(wsp_x, wsp_y))
        path.SubPaths.Add(New ceTe.DynamicPDF.PageElements.LineSubPath(wsp_x - SpotColorManager.ReadFloatSetting("LOGO_Prom") + SpotColorManager.ReadFloatSetting("LOGO_Lesy") / 2, wsp_y))
        TransGroup.Add(path)
    End Sub

End Class
End Namespace
