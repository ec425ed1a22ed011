' Lets the user edit one color stored in an XML settings document through the shared color dialog,
' then returns the result as a DynamicPDF color. DefiniujKolor reads the named node's children (0
' type, 1 spot name, 2–5 components, 6 tint) into the shared SpotColorManager state and checks the
' matching radio button on Form_Kolor. It then shows the dialog. Only on OK does it read
' SpotColorManager back to build the color, relabel the button and write the values back into the
' same XML node.
Imports System.Xml
Imports Common

Namespace AddMarker
Partial Public Class MarkerForm
    Inherits Form

    Function DefiniujKolor(ByVal oldKolor As ceTe.DynamicPDF.Color, ByVal xmlDok As XmlDocument, ByVal NazwaNode As String, ByVal Klawisz As Button) As ceTe.DynamicPDF.Color
        ' On any result other than OK, the caller gets its old color back, and the XML and button
        ' text stay as they were.
        DefiniujKolor = oldKolor

        ' The flag is set before any Form_Kolor control is changed below, and this method never
        ' resets it.
        Form_Kolor.wczytywanieKolor = True
        Dim indeksKoloru As Integer
        ' Takes two characters starting at position 5 of the button's name as the index into
        ' TabColorsText. For example, "03" there gives 3. Val yields 0 for text that isn't
        ' numeric.
        indeksKoloru = Val(Mid(Klawisz.Name, 5, 2))
        ' ".//" matches the first element with that name anywhere in the document. If none exists,
        ' SelectSingleNode returns Nothing and this line throws. The type text is lowercased, so
        ' "Spot" or "SPOT" match too.
        If xmlDok.SelectSingleNode(".//" & NazwaNode).ChildNodes(0).InnerText.ToLower = "spot" Then

            ' For these two names, none of the XML values are loaded. The dialog opens with the
            ' ALL option and whatever SpotColorManager already holds.
            If SpotColorManager.SpotColorName = "Rejestracja" Or SpotColorManager.SpotColorName = "Wszystkie" Then
                Form_Kolor.rb_ALL.Checked = True
            Else
                ' In spot mode, children 2–5 hold the ink's CMYK alternate as percentages.
                SpotColorManager.Cyan = xmlDok.SelectSingleNode(".//" & NazwaNode).ChildNodes(2).InnerText
                SpotColorManager.Magenta = xmlDok.SelectSingleNode(".//" & NazwaNode).ChildNodes(3).InnerText
                SpotColorManager.Yellow = xmlDok.SelectSingleNode(".//" & NazwaNode).ChildNodes(4).InnerText
                SpotColorManager.Black = xmlDok.SelectSingleNode(".//" & NazwaNode).ChildNodes(5).InnerText
                SpotColorManager.IsSpotColor = True
                SpotColorManager.SpotColorName = xmlDok.SelectSingleNode(".//" & NazwaNode).ChildNodes(1).InnerText
                SpotColorManager.SpotTint = CInt(xmlDok.SelectSingleNode(".//" & NazwaNode).ChildNodes(6).InnerText)
                ' A spot name already in the list keeps its existing "C M Y K" entry. The combo is
                ' rebound only when a new entry is added, so the new name appears in the list.
                If SpotColorManager.SpotColorDefinitions.ContainsKey(SpotColorManager.SpotColorName) = False Then
                    SpotColorManager.SpotColorDefinitions.Add(SpotColorManager.SpotColorName, SpotColorManager.Cyan & " " & SpotColorManager.Magenta & " " & SpotColorManager.Yellow & " " & SpotColorManager.Black) ' Form_Kolor splits the entry on spaces

                    Form_Kolor.CBox_ListaSpot.DataSource = New BindingSource(SpotColorManager.SpotColorDefinitions.ToList, Nothing)
                    Form_Kolor.CBox_ListaSpot.DisplayMember = "Key"
                End If
            End If

            ' This runs after either branch above, so every spot load checks the SPOT button.
            Form_Kolor.rb_SPOT.Checked = True

        End If

        ' The three type checks are independent. A type text matching none of them leaves
        ' SpotColorManager as the previous call left it.
        If xmlDok.SelectSingleNode(".//" & NazwaNode).ChildNodes(0).InnerText.ToLower = "cmyk" Then
            SpotColorManager.IsCmykColor = True
            SpotColorManager.Cyan = xmlDok.SelectSingleNode(".//" & NazwaNode).ChildNodes(2).InnerText
            SpotColorManager.Magenta = xmlDok.SelectSingleNode(".//" & NazwaNode).ChildNodes(3).InnerText
            SpotColorManager.Yellow = xmlDok.SelectSingleNode(".//" & NazwaNode).ChildNodes(4).InnerText
            SpotColorManager.Black = xmlDok.SelectSingleNode(".//" & NazwaNode).ChildNodes(5).InnerText
            ' Converts percent CMYK to 0–255 RGB for the dialog. For example, C0 M100 Y100 K0
            ' gives R 255, G 0, B 0. With K50 and C0, R becomes 127.5.
            SpotColorManager.Red = 255 * (1 - (SpotColorManager.Cyan / 100)) * (1 - (SpotColorManager.Black / 100))
            SpotColorManager.Green = 255 * (1 - (SpotColorManager.Magenta / 100)) * (1 - (SpotColorManager.Black / 100))
            SpotColorManager.Blue = 255 * (1 - (SpotColorManager.Yellow / 100)) * (1 - (SpotColorManager.Black / 100))
            SpotColorManager.IsSpotColor = False
            Form_Kolor.rb_CMYK.Checked = True
        End If

        If xmlDok.SelectSingleNode(".//" & NazwaNode).ChildNodes(0).InnerText.ToLower = "rgb" Then
            SpotColorManager.IsCmykColor = False
            SpotColorManager.Red = xmlDok.SelectSingleNode(".//" & NazwaNode).ChildNodes(2).InnerText
            SpotColorManager.Green = xmlDok.SelectSingleNode(".//" & NazwaNode).ChildNodes(3).InnerText
            SpotColorManager.Blue = xmlDok.SelectSingleNode(".//" & NazwaNode).ChildNodes(4).InnerText
            ' This is the standard RGB to CMYK conversion, with K = 1 − max(R,G,B)/255.
            Dim maxVal As Single = System.Math.Max(System.Math.Max((SpotColorManager.Red / 255), (SpotColorManager.Green / 255)), (SpotColorManager.Blue / 255))
            Dim czarny As Single = 1 - maxVal

            ' Pure black (R=G=B=0) makes the divisor 1 − czarny zero, so it is set directly to
            ' K100.
            If czarny = 1 Then
                SpotColorManager.Cyan = 0
                SpotColorManager.Magenta = 0
                SpotColorManager.Yellow = 0
                SpotColorManager.Black = 100
            Else
                ' For example, R255 G0 B0 gives czarny 0, so the result is C0 M100 Y100 K0.
                SpotColorManager.Cyan = (1 - SpotColorManager.Red / 255 - czarny) / (1 - czarny) * 100
                SpotColorManager.Magenta = (1 - SpotColorManager.Green / 255 - czarny) / (1 - czarny) * 100
                SpotColorManager.Yellow = (1 - SpotColorManager.Blue / 255 - czarny) / (1 - czarny) * 100
                SpotColorManager.Black = czarny * 100
            End If
            SpotColorManager.IsSpotColor = False
            Form_Kolor.rb_RGB.Checked = True

        End If

        ' The dialog is expected to leave the user's choice in SpotColorManager, and everything
        ' below reads only from there.
        If Form_Kolor.ShowDialog() = Windows.Forms.DialogResult.OK Then

            If SpotColorManager.IsSpotColor = True Then

                xmlDok.SelectSingleNode(".//" & NazwaNode).ChildNodes(1).InnerText = SpotColorManager.SpotColorName
                xmlDok.SelectSingleNode(".//" & NazwaNode).ChildNodes(6).InnerText = SpotColorManager.SpotTint

                ' Percentages are scaled to the 0–1 range DynamicPDF takes. The tint works the
                ' same way, so 40 becomes 0.4.
                Dim nColor As New ceTe.DynamicPDF.CmykColor(SpotColorManager.Cyan / 100, SpotColorManager.Magenta / 100, SpotColorManager.Yellow / 100, SpotColorManager.Black / 100)
                Dim tSpotInk As New ceTe.DynamicPDF.SpotColorInk(SpotColorManager.SpotColorName, nColor)
                DefiniujKolor = New ceTe.DynamicPDF.SpotColor(SpotColorManager.SpotTint / 100, tSpotInk)
                Klawisz.Text = TabColorsText(indeksKoloru) & " Spot: " & SpotColorManager.SpotColorName & " - " & My.Resources.LocalizedStrings.txtOdcien & " " & SpotColorManager.SpotTint & " %"
                ' Child 0 now stores the new color's ToString result, and later loads compare that
                ' text against spot, cmyk and rgb.
                xmlDok.SelectSingleNode(".//" & NazwaNode).ChildNodes(0).InnerText = DefiniujKolor.ToString

                xmlDok.SelectSingleNode(".//" & NazwaNode).ChildNodes(2).InnerText = SpotColorManager.Cyan
                xmlDok.SelectSingleNode(".//" & NazwaNode).ChildNodes(3).InnerText = SpotColorManager.Magenta
                xmlDok.SelectSingleNode(".//" & NazwaNode).ChildNodes(4).InnerText = SpotColorManager.Yellow
                xmlDok.SelectSingleNode(".//" & NazwaNode).ChildNodes(5).InnerText = SpotColorManager.Black
            End If

            ' IsSpotColor isn't changed inside the spot block, so at most one of these two blocks
            ' runs per call.
            If SpotColorManager.IsSpotColor = False Then
                ' IsCmykColor is True after a cmyk load and False after an rgb load, so it
                ' chooses between CMYK and RGB output.
                If SpotColorManager.IsCmykColor = True Then

                    DefiniujKolor = New ceTe.DynamicPDF.CmykColor(SpotColorManager.Cyan / 100, SpotColorManager.Magenta / 100, SpotColorManager.Yellow / 100, SpotColorManager.Black / 100)
                    Klawisz.Text = TabColorsText(indeksKoloru) & " C: " & SpotColorManager.Cyan & " M: " & SpotColorManager.Magenta & " Y: " & SpotColorManager.Yellow & " K: " & SpotColorManager.Black

                    xmlDok.SelectSingleNode(".//" & NazwaNode).ChildNodes(0).InnerText = DefiniujKolor.ToString
                    xmlDok.SelectSingleNode(".//" & NazwaNode).ChildNodes(2).InnerText = SpotColorManager.Cyan
                    xmlDok.SelectSingleNode(".//" & NazwaNode).ChildNodes(3).InnerText = SpotColorManager.Magenta
                    xmlDok.SelectSingleNode(".//" & NazwaNode).ChildNodes(4).InnerText = SpotColorManager.Yellow
                    xmlDok.SelectSingleNode(".//" & NazwaNode).ChildNodes(5).InnerText = SpotColorManager.Black

                End If

                If SpotColorManager.IsCmykColor = False Then

                    ' CByte rounds fractional channels, such as 127.5 from a CMYK load, and raises
                    ' an overflow error for values outside 0–255.
                    DefiniujKolor = New ceTe.DynamicPDF.RgbColor(CByte(SpotColorManager.Red), CByte(SpotColorManager.Green), CByte(SpotColorManager.Blue))
                    Klawisz.Text = TabColorsText(indeksKoloru) & " R: " & SpotColorManager.Red & " G: " & SpotColorManager.Green & " B: " & SpotColorManager.Blue

                    xmlDok.SelectSingleNode(".//" & NazwaNode).ChildNodes(0).InnerText = DefiniujKolor.ToString
                    ' In RGB mode only children 2–4 are rewritten, and child 5 keeps whatever
                    ' value it had.
                    xmlDok.SelectSingleNode(".//" & NazwaNode).ChildNodes(2).InnerText = SpotColorManager.Red
                    xmlDok.SelectSingleNode(".//" & NazwaNode).ChildNodes(3).InnerText = SpotColorManager.Green
                    xmlDok.SelectSingleNode(".//" & NazwaNode).ChildNodes(4).InnerText = SpotColorManager.Blue

                End If

            End If

        End If

    End Function

End Class
End Namespace
