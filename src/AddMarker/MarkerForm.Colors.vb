Imports System.Xml
Imports Common

Namespace AddMarker
Partial Public Class MarkerForm
    Inherits Form

    Function DefiniujKolor(ByVal oldKolor As ceTe.DynamicPDF.Color, ByVal xlmdok As XmlDocument, ByVal NazwaNode As String, ByVal Klawisz As Button) As ceTe.DynamicPDF.Color
        ' Returned unchanged when the dialog is cancelled.
        DefiniujKolor = oldKolor

        Form_Kolor.wczytywanieKolor = True
        Dim tLoader As Integer
        ' Two characters from position 5 of the button name index TabColorsText. Val gives 0 when
        ' they are not digits.
        tLoader = Val(Mid(Klawisz.Name, 5, 2))
        ' Child 0 holds the colour model, compared in lower case. A spot node must have children 0
        ' to 6: name, C, M, Y, K and tint.
        If xlmdok.SelectSingleNode(".//" & NazwaNode).ChildNodes(0).InnerText.ToString.ToLower = "spot" Then

            If SpotColorManager.SpotColorName = "Rejestracja" Or SpotColorManager.SpotColorName = "Wszystkie" Then
                Form_Kolor.rb_ALL.Checked = True
            Else
                SpotColorManager.RowCount = xlmdok.SelectSingleNode(".//" & NazwaNode).ChildNodes(2).InnerText
                SpotColorManager.SpotIndex = xlmdok.SelectSingleNode(".//" & NazwaNode).ChildNodes(3).InnerText
                SpotColorManager.ItemCount = xlmdok.SelectSingleNode(".//" & NazwaNode).ChildNodes(4).InnerText
                SpotColorManager.LineCount = xlmdok.SelectSingleNode(".//" & NazwaNode).ChildNodes(5).InnerText
                SpotColorManager.Crop_Marks_C = True
                SpotColorManager.SpotColorName = xlmdok.SelectSingleNode(".//" & NazwaNode).ChildNodes(1).InnerText
                SpotColorManager.DefaultAlpha = CInt(xlmdok.SelectSingleNode(".//" & NazwaNode).ChildNodes(6).InnerText)
                ' A spot name already in the list keeps its existing "C M Y K" entry. The combo is
                ' rebound only when a new entry is added, so the new name appears in the list.
                If SpotColorManager.SpotColorDefinitions.ContainsKey(SpotColorManager.SpotColorName) = False Then
                    SpotColorManager.SpotColorDefinitions.Add(SpotColorManager.SpotColorName, SpotColorManager.RowCount & " " & SpotColorManager.SpotIndex & " " & SpotColorManager.ItemCount & " " & SpotColorManager.LineCount) ' Form_Kolor splits the entry on spaces

                    Form_Kolor.CBox_ListaSpot.DataSource = New BindingSource(SpotColorManager.SpotColorDefinitions.ToList, Nothing)
                    Form_Kolor.CBox_ListaSpot.DisplayMember = "Key"
                End If
            End If

            Form_Kolor.rb_SPOT.Checked = True

        End If

        If xlmdok.SelectSingleNode(".//" & NazwaNode).ChildNodes(0).InnerText.ToString.ToLower = "cmyk" Then
            SpotColorManager.IsDrawingPreview = True
            SpotColorManager.RowCount = xlmdok.SelectSingleNode(".//" & NazwaNode).ChildNodes(2).InnerText
            SpotColorManager.SpotIndex = xlmdok.SelectSingleNode(".//" & NazwaNode).ChildNodes(3).InnerText
            SpotColorManager.ItemCount = xlmdok.SelectSingleNode(".//" & NazwaNode).ChildNodes(4).InnerText
            SpotColorManager.LineCount = xlmdok.SelectSingleNode(".//" & NazwaNode).ChildNodes(5).InnerText
            ' Converts CMYK percentages to 0–255 RGB for the dialog. For example, C=20 and K=50
            ' give 255 × 0.8 × 0.5 = 102.
            SpotColorManager.StepCount = 255 * (1 - (SpotColorManager.RowCount / 100)) * (1 - (SpotColorManager.LineCount / 100))
            SpotColorManager.RetryCount = 255 * (1 - (SpotColorManager.SpotIndex / 100)) * (1 - (SpotColorManager.LineCount / 100))
            SpotColorManager.ColumnCount = 255 * (1 - (SpotColorManager.ItemCount / 100)) * (1 - (SpotColorManager.LineCount / 100))
            SpotColorManager.Crop_Marks_C = False
            Form_Kolor.rb_CMYK.Checked = True
        End If

        If xlmdok.SelectSingleNode(".//" & NazwaNode).ChildNodes(0).InnerText.ToString.ToLower = "rgb" Then
            SpotColorManager.IsDrawingPreview = False
            SpotColorManager.StepCount = xlmdok.SelectSingleNode(".//" & NazwaNode).ChildNodes(2).InnerText
            SpotColorManager.RetryCount = xlmdok.SelectSingleNode(".//" & NazwaNode).ChildNodes(3).InnerText
            SpotColorManager.ColumnCount = xlmdok.SelectSingleNode(".//" & NazwaNode).ChildNodes(4).InnerText
            ' Derives K from the brightest channel, then rescales C, M and Y against it. For
            ' example, RGB 255,128,0 gives K=0, C=0, M≈49.8 and Y=100.
            Dim maxVal As Single = System.Math.Max(System.Math.Max((SpotColorManager.StepCount / 255), (SpotColorManager.RetryCount / 255)), (SpotColorManager.ColumnCount / 255))
            Dim MinVal As Single = 1 - maxVal

            ' All channels at 0 would divide by zero below, so pure black is stored directly as
            ' K=100.
            If MinVal = 1 Then
                SpotColorManager.RowCount = 0
                SpotColorManager.SpotIndex = 0
                SpotColorManager.ItemCount = 0
                SpotColorManager.LineCount = 100
            Else
                SpotColorManager.RowCount = (1 - SpotColorManager.StepCount / 255 - MinVal) / (1 - MinVal) * 100
                SpotColorManager.SpotIndex = (1 - SpotColorManager.RetryCount / 255 - MinVal) / (1 - MinVal) * 100
                SpotColorManager.ItemCount = (1 - SpotColorManager.ColumnCount / 255 - MinVal) / (1 - MinVal) * 100
                SpotColorManager.LineCount = MinVal * 100
            End If
            SpotColorManager.Crop_Marks_C = False
            Form_Kolor.rb_RGB.Checked = True

        End If

        ' The loads above only set the dialog's starting state. What is saved comes from
        ' SpotColorManager after OK.
        If Form_Kolor.ShowDialog() = Windows.Forms.DialogResult.OK Then

            If SpotColorManager.Crop_Marks_C = True Then

                xlmdok.SelectSingleNode(".//" & NazwaNode).ChildNodes(1).InnerText = SpotColorManager.SpotColorName
                ' Tint is kept as a percentage. CInt on the next load throws if this text is not
                ' numeric.
                xlmdok.SelectSingleNode(".//" & NazwaNode).ChildNodes(6).InnerText = SpotColorManager.DefaultAlpha

                ' Percentages become 0–1 fractions for the ink's alternate colour. A tint of 40
                ' becomes 0.4.
                Dim nColor As New ceTe.DynamicPDF.CmykColor(SpotColorManager.RowCount / 100, SpotColorManager.SpotIndex / 100, SpotColorManager.ItemCount / 100, SpotColorManager.LineCount / 100)
                Dim tSpotInk As New ceTe.DynamicPDF.SpotColorInk(SpotColorManager.SpotColorName, nColor)
                DefiniujKolor = New ceTe.DynamicPDF.SpotColor(SpotColorManager.DefaultAlpha / 100, tSpotInk)
                Klawisz.Text = TabColorsText(tLoader) & " Spot: " & SpotColorManager.SpotColorName & " - " & My.Resources.LocalizedStrings.txtOdcien & " " & SpotColorManager.DefaultAlpha & " %"
                xlmdok.SelectSingleNode(".//" & NazwaNode).ChildNodes(0).InnerText = DefiniujKolor.ToString

                xlmdok.SelectSingleNode(".//" & NazwaNode).ChildNodes(2).InnerText = SpotColorManager.RowCount
                xlmdok.SelectSingleNode(".//" & NazwaNode).ChildNodes(3).InnerText = SpotColorManager.SpotIndex
                xlmdok.SelectSingleNode(".//" & NazwaNode).ChildNodes(4).InnerText = SpotColorManager.ItemCount
                xlmdok.SelectSingleNode(".//" & NazwaNode).ChildNodes(5).InnerText = SpotColorManager.LineCount
            End If

            If SpotColorManager.Crop_Marks_C = False Then
                ' IsDrawingPreview is True after a cmyk load and False after an rgb load, so it
                ' chooses between CMYK and RGB output.
                If SpotColorManager.IsDrawingPreview = True Then

                    DefiniujKolor = New ceTe.DynamicPDF.CmykColor(SpotColorManager.RowCount / 100, SpotColorManager.SpotIndex / 100, SpotColorManager.ItemCount / 100, SpotColorManager.LineCount / 100)
                    Klawisz.Text = TabColorsText(tLoader) & " C: " & SpotColorManager.RowCount & " M: " & SpotColorManager.SpotIndex & " Y: " & SpotColorManager.ItemCount & " K: " & SpotColorManager.LineCount

                    xlmdok.SelectSingleNode(".//" & NazwaNode).ChildNodes(0).InnerText = DefiniujKolor.ToString
                    xlmdok.SelectSingleNode(".//" & NazwaNode).ChildNodes(2).InnerText = SpotColorManager.RowCount
                    xlmdok.SelectSingleNode(".//" & NazwaNode).ChildNodes(3).InnerText = SpotColorManager.SpotIndex
                    xlmdok.SelectSingleNode(".//" & NazwaNode).ChildNodes(4).InnerText = SpotColorManager.ItemCount
                    xlmdok.SelectSingleNode(".//" & NazwaNode).ChildNodes(5).InnerText = SpotColorManager.LineCount

                End If

                If SpotColorManager.IsDrawingPreview = False Then

                    ' CByte rounds fractional values and throws if a channel is outside 0–255.
                    DefiniujKolor = New ceTe.DynamicPDF.RgbColor(CByte(SpotColorManager.StepCount), CByte(SpotColorManager.RetryCount), CByte(SpotColorManager.ColumnCount))
                    Klawisz.Text = TabColorsText(tLoader) & " R: " & SpotColorManager.StepCount & " G: " & SpotColorManager.RetryCount & " B: " & SpotColorManager.ColumnCount

                    xlmdok.SelectSingleNode(".//" & NazwaNode).ChildNodes(0).InnerText = DefiniujKolor.ToString
                    ' Only children 2 to 4 are written for RGB, so child 5 keeps its previous
                    ' value.
                    xlmdok.SelectSingleNode(".//" & NazwaNode).ChildNodes(2).InnerText = SpotColorManager.StepCount
                    xlmdok.SelectSingleNode(".//" & NazwaNode).ChildNodes(3).InnerText = SpotColorManager.RetryCount
                    xlmdok.SelectSingleNode(".//" & NazwaNode).ChildNodes(4).InnerText = SpotColorManager.ColumnCount

                End If

            End If

        End If

    End Function

End Class
End Namespace
