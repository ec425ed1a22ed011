' Sizes an imported PDF page and lets only files of one extension be dragged onto the form.
' Oblicz_Skalowanie works from two integer settings: the one under key 21916 picks how the size is
' worked out, and the one under key 21960 picks which branch runs inside it. It writes the
' resulting sizes and percentages into SpotColorManager.SettingsDocument. Unless
' PrzetwarzanieFolderu is set, it also copies them into the numeric controls, with IsInitializing
' raised while it does. HandleFileDragEnter sets the drag effect from the extension of the first
' dropped path.
Imports System.Drawing.Printing
Imports ceTe.DynamicPDF.Merger
Imports Syncfusion.Windows.Forms.Tools
Imports O2S.Components.PDFView4NET
Imports Syncfusion.Windows.Forms
Imports System.Drawing.Drawing2D

Namespace AddMarker
Partial Public Class MarkerForm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Each branch is a separate If that reads its setting again, so a setting value with no
    ''' matching branch leaves every node and control untouched. Page dimensions come from ppage in
    ''' PDF points. The controls nst_SzerokoscWartosc and nst_WysokoscWartosc show millimetres, so
    ''' values are multiplied by MillimetersPerPoint on the way in and by PointsPerMillimeter on the
    ''' way out.
    ''' </summary>
    Public Sub Oblicz_Skalowanie(ppage As ImportedPage)

        ' Outer value 0 keeps the page's own size: its width and height in points go straight into
        ' the settings, and both percentage controls are reset to 100.
        If SpotColorManager.ReadIntSetting(StringResources.StringTable.GetString(21916)) = 0 Then
            SpotColorManager.SettingsDocument.SelectSingleNode(StringResources.StringTable.GetString(22686)).InnerText = ppage.Dimensions.Width
            SpotColorManager.SettingsDocument.SelectSingleNode(StringResources.StringTable.GetString(22734)).InnerText = ppage.Dimensions.Height

            ' When PrzetwarzanieFolderu is True, only the settings document is updated and no
            ' control is touched.
            If PrzetwarzanieFolderu = False Then
                ' The previous IsInitializing value is saved and put back afterwards rather than
                ' cleared, so a caller that had already raised it still sees it raised after this
                ' block.
                Dim ref_Val As Boolean = SpotColorManager.IsInitializing
                SpotColorManager.IsInitializing = True
                ' Rounded to one decimal for display, e.g. a 595-point width times
                ' MillimetersPerPoint, then Math.Round(..., 1).
                nst_SzerokoscWartosc.Value = Math.Round(ppage.Dimensions.Width * SpotColorManager.MillimetersPerPoint, 1)
                nst_WysokoscWartosc.Value = Math.Round(ppage.Dimensions.Height * SpotColorManager.MillimetersPerPoint, 1)

                nud_ProcentSzerokosc.Value = 100
                nud_ProcentWysokosc.Value = 100

                SpotColorManager.SettingsDocument.SelectSingleNode(StringResources.StringTable.GetString(22780)).InnerText = StringResources.StringTable.GetString(22828)
                SpotColorManager.SettingsDocument.SelectSingleNode(StringResources.StringTable.GetString(22838)).InnerText = StringResources.StringTable.GetString(22828)

                SpotColorManager.IsInitializing = ref_Val
            End If
        End If
        ' Outer value 1 scales the page by stored percentages: each dimension is page size / 100 *
        ' percent, e.g. a 600-point width at 50 gives 600 / 100 * 50 = 300.
        If SpotColorManager.ReadIntSetting(StringResources.StringTable.GetString(21916)) = 1 Then
            ' Branch marked WSZYSTKIE STRONY: width uses the percentage under key 15744 and height
            ' the one under key 15702.
            If SpotColorManager.ReadIntSetting(StringResources.StringTable.GetString(21960)) = 0 Then

                '' WSZYSTKIE STRONY
                SpotColorManager.SettingsDocument.SelectSingleNode(StringResources.StringTable.GetString(22686)).InnerText = CStr(ppage.Dimensions.Width / 100 * SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(15744))).ToString(System.Globalization.CultureInfo.InvariantCulture)
                SpotColorManager.SettingsDocument.SelectSingleNode(StringResources.StringTable.GetString(22734)).InnerText = CStr(ppage.Dimensions.Height / 100 * SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(15702))).ToString(System.Globalization.CultureInfo.InvariantCulture)
                If PrzetwarzanieFolderu = False Then
                    Dim ref_Val As Boolean = SpotColorManager.IsInitializing
                    SpotColorManager.IsInitializing = True
                    ' The millimetre controls are filled from the float settings under keys 15830
                    ' and 15788, converted from points and rounded to one decimal.
                    nst_SzerokoscWartosc.Value = Math.Round(SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(15830)) * SpotColorManager.MillimetersPerPoint, 1)
                    nst_WysokoscWartosc.Value = Math.Round(SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(15788)) * SpotColorManager.MillimetersPerPoint, 1)
                    SpotColorManager.IsInitializing = ref_Val
                End If

            End If
            ' Branch marked AKTYWNA STRONA: the node under key 22780 is first set from the float
            ' under key 15702, then both dimensions are computed as in the first branch.
            If SpotColorManager.ReadIntSetting(StringResources.StringTable.GetString(21960)) = 2 Then

                '' AKTYWNA STRONA
                SpotColorManager.SettingsDocument.SelectSingleNode(StringResources.StringTable.GetString(22780)).InnerText = SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(15702))
                SpotColorManager.SettingsDocument.SelectSingleNode(StringResources.StringTable.GetString(22686)).InnerText = CStr(ppage.Dimensions.Width / 100 * SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(15744))).ToString(System.Globalization.CultureInfo.InvariantCulture)

                SpotColorManager.SettingsDocument.SelectSingleNode(StringResources.StringTable.GetString(22734)).InnerText = CStr(ppage.Dimensions.Height / 100 * SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(15702))).ToString(System.Globalization.CultureInfo.InvariantCulture)
                If PrzetwarzanieFolderu = False Then
                    Dim ref_Val As Boolean = SpotColorManager.IsInitializing
                    SpotColorManager.IsInitializing = True
                    nst_SzerokoscWartosc.Value = Math.Round(SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(15830)) * SpotColorManager.MillimetersPerPoint, 1)
                    nst_WysokoscWartosc.Value = Math.Round(SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(15788)) * SpotColorManager.MillimetersPerPoint, 1)
                    ' Only the width-percentage control is refreshed here; nud_ProcentWysokosc
                    ' keeps its current value.
                    nud_ProcentSzerokosc.Value = Math.Round(SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(15744)), 1)

                    SpotColorManager.IsInitializing = ref_Val
                End If
            End If
            ' Branch marked ZAKRES STRON: the node under key 22838 is set from the float under key
            ' 15744 before the dimensions are computed.
            If SpotColorManager.ReadIntSetting(StringResources.StringTable.GetString(21960)) = 1 Then
                ' ZAKRES STRON
                SpotColorManager.SettingsDocument.SelectSingleNode(StringResources.StringTable.GetString(22838)).InnerText = SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(15744))

                SpotColorManager.SettingsDocument.SelectSingleNode(StringResources.StringTable.GetString(22686)).InnerText = CStr(ppage.Dimensions.Width / 100 * SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(15744))).ToString(System.Globalization.CultureInfo.InvariantCulture)
                SpotColorManager.SettingsDocument.SelectSingleNode(StringResources.StringTable.GetString(22734)).InnerText = CStr(ppage.Dimensions.Height / 100 * SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(15702))).ToString(System.Globalization.CultureInfo.InvariantCulture)
                If PrzetwarzanieFolderu = False Then
                    Dim ref_Val As Boolean = SpotColorManager.IsInitializing
                    SpotColorManager.IsInitializing = True
                    nst_SzerokoscWartosc.Value = Math.Round(SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(15830)) * SpotColorManager.MillimetersPerPoint, 1)
                    nst_WysokoscWartosc.Value = Math.Round(SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(15788)) * SpotColorManager.MillimetersPerPoint, 1)
                    ' Only the height-percentage control is refreshed here, the mirror of the
                    ' AKTYWNA STRONA branch.
                    nud_ProcentWysokosc.Value = Math.Round(SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(15702)), 1)
                    SpotColorManager.IsInitializing = ref_Val
                End If
            End If
        End If
        ' Outer value 2 works the other way round: sizes are typed in millimetres, and the
        ' percentages are derived from them relative to the page.
        If SpotColorManager.ReadIntSetting(StringResources.StringTable.GetString(21916)) = 2 Then
            If SpotColorManager.ReadIntSetting(StringResources.StringTable.GetString(21960)) = 0 Then
                '' WSZIESTKIE STRONY

                SpotColorManager.SettingsDocument.SelectSingleNode(StringResources.StringTable.GetString(22686)).InnerText = CStr(Convert.ToSingle(nst_SzerokoscWartosc.Value) * SpotColorManager.PointsPerMillimeter).ToString(System.Globalization.CultureInfo.InvariantCulture)
                SpotColorManager.SettingsDocument.SelectSingleNode(StringResources.StringTable.GetString(22734)).InnerText = CStr(Convert.ToSingle(nst_WysokoscWartosc.Value) * SpotColorManager.PointsPerMillimeter).ToString(System.Globalization.CultureInfo.InvariantCulture)
                If PrzetwarzanieFolderu = False Then
                    Dim ref_Val As Boolean = SpotColorManager.IsInitializing
                    SpotColorManager.IsInitializing = True

                    ' Percentage = stored size / page size * 100, e.g. 300 over a 600-point width
                    ' gives 50. Unlike outer values 0 and 1, these nodes are written only inside
                    ' the PrzetwarzanieFolderu = False block.
                    SpotColorManager.SettingsDocument.SelectSingleNode(StringResources.StringTable.GetString(22780)).InnerText = SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(15830)) / ppage.Dimensions.Width * 100
                    SpotColorManager.SettingsDocument.SelectSingleNode(StringResources.StringTable.GetString(22838)).InnerText = SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(15788)) / ppage.Dimensions.Height * 100

                    ' The percentage controls are loaded from the float settings under keys 15744
                    ' and 15702, not from the values just computed on the two lines above.
                    nud_ProcentSzerokosc.Value = SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(15744))
                    nud_ProcentWysokosc.Value = SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(15702))
                    SpotColorManager.IsInitializing = ref_Val
                End If
            End If
            ' Only the height is taken from its control. The width follows from the same ratio, so
            ' the page keeps its proportions.
            If SpotColorManager.ReadIntSetting(StringResources.StringTable.GetString(21960)) = 2 Then
                '' Aktywna strona

                SpotColorManager.SettingsDocument.SelectSingleNode(StringResources.StringTable.GetString(22734)).InnerText = CStr(Convert.ToSingle(nst_WysokoscWartosc.Value) * SpotColorManager.PointsPerMillimeter).ToString(System.Globalization.CultureInfo.InvariantCulture)

                ' The ratio of stored height to page height is kept in _widthScale, e.g. 400 over
                ' an 800-point height gives 0.5.
                _widthScale = SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(15788)) / ppage.Dimensions.Height

                ' Width = page width * ratio, e.g. 600 * 0.5 = 300, matching the height's
                ' reduction.
                SpotColorManager.SettingsDocument.SelectSingleNode(StringResources.StringTable.GetString(22686)).InnerText = CStr(ppage.Dimensions.Width * _widthScale).ToString(System.Globalization.CultureInfo.InvariantCulture)


                If PrzetwarzanieFolderu = False Then
                    Dim ref_Val As Boolean = SpotColorManager.IsInitializing
                    SpotColorManager.IsInitializing = True
                    ' The width control is written back from the derived width, because that value
                    ' was computed and not typed in.
                    nst_SzerokoscWartosc.Value = Math.Round(SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(15830)) * SpotColorManager.MillimetersPerPoint, 1)
                    SpotColorManager.SettingsDocument.SelectSingleNode(StringResources.StringTable.GetString(22780)).InnerText = SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(15830)) / ppage.Dimensions.Width * 100
                    SpotColorManager.SettingsDocument.SelectSingleNode(StringResources.StringTable.GetString(22838)).InnerText = SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(15788)) / ppage.Dimensions.Height * 100
                    nud_ProcentSzerokosc.Value = SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(15744))
                    nud_ProcentWysokosc.Value = SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(15702))
                    SpotColorManager.IsInitializing = ref_Val
                End If
            End If
            ' The mirror case: only the width is taken from its control, and the height follows
            ' from the width ratio.
            If SpotColorManager.ReadIntSetting(StringResources.StringTable.GetString(21960)) = 1 Then
                '' Zakres stron

                SpotColorManager.SettingsDocument.SelectSingleNode(StringResources.StringTable.GetString(22686)).InnerText = CStr(Convert.ToSingle(nst_SzerokoscWartosc.Value) * SpotColorManager.PointsPerMillimeter).ToString(System.Globalization.CultureInfo.InvariantCulture)

                ' Ratio of stored width to page width, e.g. 300 over 600 gives 0.5. It is kept in
                ' _heightScale, the field that then scales the height.
                _heightScale = SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(15830)) / ppage.Dimensions.Width

                ' Height = page height * ratio, e.g. 800 * 0.5 = 400.
                SpotColorManager.SettingsDocument.SelectSingleNode(StringResources.StringTable.GetString(22734)).InnerText = CStr(ppage.Dimensions.Height * _heightScale).ToString(System.Globalization.CultureInfo.InvariantCulture)
                If PrzetwarzanieFolderu = False Then
                    Dim ref_Val As Boolean = SpotColorManager.IsInitializing
                    SpotColorManager.IsInitializing = True
                    ' The height control is written back from the derived height.
                    nst_WysokoscWartosc.Value = Math.Round(SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(15788)) * SpotColorManager.MillimetersPerPoint, 1)
                    SpotColorManager.SettingsDocument.SelectSingleNode(StringResources.StringTable.GetString(22780)).InnerText = SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(15830)) / ppage.Dimensions.Width * 100
                    SpotColorManager.SettingsDocument.SelectSingleNode(StringResources.StringTable.GetString(22838)).InnerText = SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(15788)) / ppage.Dimensions.Height * 100
                    nud_ProcentSzerokosc.Value = SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(15744))
                    nud_ProcentWysokosc.Value = SpotColorManager.ReadFloatSetting(StringResources.StringTable.GetString(15702))
                    SpotColorManager.IsInitializing = ref_Val
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Handles DragEnter for both the form and GroupBar1, so dragging over either shows the same
    ''' accept or reject cursor.
    ''' </summary>
    Private Sub HandleFileDragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter, GroupBar1.DragEnter
        ' Read before the presence check, with autoconvert True. files is only indexed inside the
        ' If below, so a drag that lacks this format never touches it.
        Dim files() As String = e.Data.GetData(StringResources.StringTable.GetString(22884), True)
        ' If the drag does not carry this format, e.Effect is left as it was.
        If e.Data.GetDataPresent(StringResources.StringTable.GetString(22884)) Then
            Dim rozszerzenieZgodne As Boolean = False
            ' Only the first path is checked. The extension is lower-cased before the comparison,
            ' so differences in case still match.
            If System.IO.Path.GetExtension(files(0)).ToLower() = StringResources.StringTable.GetString(20998) Then
                rozszerzenieZgodne = True
            End If
            If rozszerzenieZgodne Then
                ' Copy lets the drop go ahead; None shows the no-drop cursor and a later drop on
                ' these controls is not delivered.
                e.Effect = DragDropEffects.Copy
            Else
                e.Effect = DragDropEffects.None
            End If

        End If


    End Sub

End Class
End Namespace
