' A colour-picker dialog that edits the colour held in the shared SpotColorManager in one of four
' modes: CMYK, RGB, a named spot colour, or the all-separations colour. Every edit path (numeric
' boxes, sliders, radio buttons, the spot list) ends in Pokaz_kolor. Pokaz_kolor copies the
' controls into SpotColorManager and renders a one-page 300×300 PDF, filled with that colour, into
' PdfDocumentPasek as a preview. Kolor_Load snapshots SpotColorManager before filling the
' controls, and Kolor_Closing writes the snapshot back unless the dialog closes with OK, so live
' preview edits are undone on cancel. The wczytywanieKolor flag is raised around programmatic
' control changes so the ValueChanged handlers neither echo values back nor rebuild the preview
' halfway through an update. Spot definitions live in SpotColorManager.SpotColorDefinitions as
' name to "C M Y K" text and are persisted through SaveSpotColorList.
Imports System.IO
Imports ceTe.DynamicPDF
Namespace AddMarker
Public Class Form_Kolor
    ''' <summary>
    ''' The _last fields hold the snapshot of SpotColorManager taken in Kolor_Load; Kolor_Closing
    ''' copies them back when the dialog is not closed with OK.
    ''' </summary>
    Private _lastCyan As Integer
    Private _lastBlack As Integer
    Private _lastMagenta As Integer
    Private _lastYellow As Integer
    Private _lastR As Byte
    Private _lastG As Byte
    Private _lastB As Byte
    Private _lastIsSpotColor As Boolean
    Private _lastSName As String
    Private _lastTint As Byte
    Private _lastColorPrefix As String
    Private _lastCMYK As Boolean
    Private _czytajKolor As Boolean = True
    ' ReSharper disable once MemberCanBePrivate.Global
    Public wczytywanieKolor As Boolean = False
    ''' <summary>
    ''' Holds the stream of the latest preview PDF; each preview replaces it, and Kolor_Closing
    ''' disposes the last one.
    ''' </summary>
    Private ms As New MemoryStream
    Public Sub New()
        InitializeComponent()
        Me.BackColor = System.Drawing.Color.Gainsboro
    End Sub

    ''' <summary>
    ''' Writes the current mode's control values into SpotColorManager, then builds the matching
    ''' DynamicPDF colour and draws it as a full-page rectangle for the preview. CMYK values are
    ''' kept as 0–100 percentages and divided by 100 for CmykColor, so a cyan box at 40 gives 0.4.
    ''' Returns without doing anything while wczytywanieKolor is set.
    ''' </summary>
    Public Sub Pokaz_kolor()
        If wczytywanieKolor Then Exit Sub
        If rb_CMYK.Checked Then
            SpotColorManager.IsCmykColor = True
            SpotColorManager.IsSpotColor = False
            SpotColorManager.SpotTint = 100
            SpotColorManager.Cyan = CInt(nudC.Value)
            SpotColorManager.Magenta = CInt(nudM.Value)
            SpotColorManager.Yellow = CInt(nudY.Value)
            SpotColorManager.Black = CInt(nudK.Value)
        End If

        If rb_RGB.Checked Then
            SpotColorManager.IsCmykColor = False
            SpotColorManager.IsSpotColor = False
            SpotColorManager.SpotTint = 100
            SpotColorManager.Red = CInt(nudR.Value)
            SpotColorManager.Green = CInt(nudG.Value)
            SpotColorManager.Blue = CInt(nudB.Value)
        End If

        If rb_SPOT.Checked Then
            ' An empty name or the reserved all-separations name is not accepted as a spot colour;
            ' the message is shown, focus goes back to the list and no preview is drawn.
            If CBox_ListaSpot.Text = "" Or CBox_ListaSpot.Text = My.Resources.LocalizedStrings.txtDuze Then
                SpotColorManager.NaszMsgBox(My.Resources.LocalizedStrings.txtBledna_nazwa_koloru, My.Resources.LocalizedStrings.txtBlad, "33", "", "", "x"c, False)
                CBox_ListaSpot.Focus()
                Exit Sub
            End If
            SpotColorManager.SpotColorName = CBox_ListaSpot.Text
            SpotColorManager.IsSpotColor = True
            SpotColorManager.SpotTint = CByte(SliderTinta.Value)
            SpotColorManager.Cyan = CInt(nudC.Value)
            SpotColorManager.Magenta = CInt(nudM.Value)
            SpotColorManager.Yellow = CInt(nudY.Value)
            SpotColorManager.Black = CInt(nudK.Value)
        End If

        If rb_ALL.Checked Then
            ' All-separations mode always uses the reserved name with 100 in every channel and
            ' full tint, whatever the controls show.
            SpotColorManager.SpotColorName = My.Resources.LocalizedStrings.txtDuze
            SpotColorManager.IsSpotColor = True
            SpotColorManager.SpotTint = 100
            SpotColorManager.Cyan = 100
            SpotColorManager.Magenta = 100
            SpotColorManager.Yellow = 100
            SpotColorManager.Black = 100
        End If


        ' Starting value, used as is only when no mode radio button is checked; each checked mode
        ' replaces it below.
        Dim mamKolor As ceTe.DynamicPDF.Color = New CmykColor(CSng(SpotColorManager.Cyan / 100), CSng(SpotColorManager.Magenta / 100), CSng(SpotColorManager.Yellow / 100), CSng(SpotColorManager.Black / 100))

        If rb_CMYK.Checked Then mamKolor = New CmykColor(CSng(SpotColorManager.Cyan / 100), CSng(SpotColorManager.Magenta / 100), CSng(SpotColorManager.Yellow / 100), CSng(SpotColorManager.Black / 100))

        If rb_SPOT.Checked Then
            Dim aktKolorCMYK As New CmykColor(CSng(SpotColorManager.Cyan / 100), CSng(SpotColorManager.Magenta / 100), CSng(SpotColorManager.Yellow / 100), CSng(SpotColorManager.Black / 100))
            Dim aktKolorSPOT As New SpotColorInk(CBox_ListaSpot.Text, aktKolorCMYK)
            ' The tint slider runs 0–100 and is scaled to 0–1, so a tint of 60 gives a SpotColor
            ' at 0.6 of the CMYK ink built from the boxes.
            mamKolor = New SpotColor(CSng(SliderTinta.Value / 100), aktKolorSPOT)
        End If

        ' The all-separations colour uses the ink held by SpotColorManager rather than one built
        ' here, at full tint.
        If rb_ALL.Checked Then mamKolor = New SpotColor(1.0F, SpotColorManager.SpotInk)

        ' CByte requires Red, Green and Blue to be 0–255 here, as they come from the RGB boxes or
        ' from conversions that stay in that range.
        If rb_RGB.Checked Then mamKolor = New RgbColor(CByte(SpotColorManager.Red), CByte(SpotColorManager.Green), CByte(SpotColorManager.Blue))
        ' If loading the preview throws, the same page is drawn into a new stream and loaded once
        ' more; if that also throws, the page is drawn a third time without being loaded, so the
        ' viewer keeps whatever it showed before.
        Try
            ms = New MemoryStream
            Dim aDocument As New Document()
            Dim aPage As New Page(300, 300, 0)
            aPage.Elements.Add(New ceTe.DynamicPDF.PageElements.Rectangle(0, 0, 300, 300, 0, mamKolor))
            aDocument.Pages.Add(aPage)

            aDocument.Draw(ms)

            PdfDocumentPasek.Load(ms)
        Catch ex As Exception

            ms = New MemoryStream
            Dim aDocument As New Document()
            Dim aPage As New Page(300, 300, 0)
            aPage.Elements.Add(New ceTe.DynamicPDF.PageElements.Rectangle(0, 0, 300, 300, 0, mamKolor))
            aDocument.Pages.Add(aPage)

            aDocument.Draw(ms)

            Try
                PdfDocumentPasek.Load(ms)
            Catch exxx As Exception

                ms = New MemoryStream
                Dim aDocument2 As New Document()
                Dim aPage2 As New Page(300, 300, 0)
                aPage2.Elements.Add(New ceTe.DynamicPDF.PageElements.Rectangle(0, 0, 300, 300, 0, mamKolor))
                aDocument2.Pages.Add(aPage2)
                aDocument2.Draw(ms)

            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the box into its slider and refreshes the preview. Setting a trackbar's Value does
    ''' not raise its Scroll event, so this does not loop back through SliderC_Scroll.
    ''' </summary>
    Private Sub nudC_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles nudC.ValueChanged
        If Not wczytywanieKolor Then
            SliderC.Value = CInt(nudC.Value)
            If rb_SPOT.Checked Then _czytajKolor = False
            Pokaz_kolor()
        End If
    End Sub

    Private Sub nudM_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles nudM.ValueChanged
        If Not wczytywanieKolor Then
            SliderM.Value = CInt(nudM.Value)
            If rb_SPOT.Checked Then _czytajKolor = False
            Pokaz_kolor()
        End If
    End Sub

    Private Sub nudY_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles nudY.ValueChanged
        If Not wczytywanieKolor Then
            SliderY.Value = CInt(nudY.Value)
            If rb_SPOT.Checked Then _czytajKolor = False
            Pokaz_kolor()
        End If
    End Sub

    Private Sub nudK_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles nudK.ValueChanged
        If Not wczytywanieKolor Then
            SliderK.Value = CInt(nudK.Value)
            If rb_SPOT.Checked Then _czytajKolor = False
            Pokaz_kolor()
        End If
    End Sub

    ''' <summary>
    ''' Commits the current mode to SpotColorManager in the same way as Pokaz_kolor, then sets OK so
    ''' Kolor_Closing keeps the edits. In spot mode an invalid name exits before DialogResult is
    ''' set, so the dialog stays open.
    ''' </summary>
    Private Sub ButtonOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonOK.Click

        If rb_CMYK.Checked Then
            SpotColorManager.IsCmykColor = True
            SpotColorManager.IsSpotColor = False
            SpotColorManager.SpotTint = 100
            SpotColorManager.Cyan = CInt(nudC.Value)
            SpotColorManager.Magenta = CInt(nudM.Value)
            SpotColorManager.Yellow = CInt(nudY.Value)
            SpotColorManager.Black = CInt(nudK.Value)
            ' CMYK mode also derives RGB as 255·(1−C)·(1−K) per channel; for example C=40 and K=20
            ' give 255·0.6·0.8 = 122.4, stored as 122.
            SpotColorManager.Red = CInt(255 * (1 - (SpotColorManager.Cyan / 100)) * (1 - (SpotColorManager.Black / 100)))
            SpotColorManager.Green = CInt(255 * (1 - (SpotColorManager.Magenta / 100)) * (1 - (SpotColorManager.Black / 100)))
            SpotColorManager.Blue = CInt(255 * (1 - (SpotColorManager.Yellow / 100)) * (1 - (SpotColorManager.Black / 100)))
        End If
        If rb_RGB.Checked Then
            SpotColorManager.IsCmykColor = False
            SpotColorManager.IsSpotColor = False
            SpotColorManager.SpotTint = 100
            SpotColorManager.Red = CInt(nudR.Value)
            SpotColorManager.Green = CInt(nudG.Value)
            SpotColorManager.Blue = CInt(nudB.Value)
        End If
        If rb_SPOT.Checked Then
            If CBox_ListaSpot.Text = "" Or CBox_ListaSpot.Text = My.Resources.LocalizedStrings.txtDuze Then
                SpotColorManager.NaszMsgBox(My.Resources.LocalizedStrings.txtBledna_nazwa_koloru, My.Resources.LocalizedStrings.txtBlad, "33", "", "", "x"c, False)
                CBox_ListaSpot.Focus()
                Exit Sub
            End If
            SpotColorManager.SpotColorName = CBox_ListaSpot.Text
            SpotColorManager.IsSpotColor = True
            SpotColorManager.SpotTint = CByte(SliderTinta.Value)
            SpotColorManager.Cyan = CInt(nudC.Value)
            SpotColorManager.Magenta = CInt(nudM.Value)
            SpotColorManager.Yellow = CInt(nudY.Value)
            SpotColorManager.Black = CInt(nudK.Value)
        End If
        If rb_ALL.Checked Then
            SpotColorManager.SpotColorName = My.Resources.LocalizedStrings.txtDuze
            SpotColorManager.IsSpotColor = True
            SpotColorManager.SpotTint = 100
            SpotColorManager.Cyan = 100
            SpotColorManager.Magenta = 100
            SpotColorManager.Yellow = 100
            SpotColorManager.Black = 100
        End If
        ' DialogResult must be OK before Close, because Kolor_Closing tests it to decide whether
        ' to restore the snapshot.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes without OK, so Kolor_Closing restores the snapshot taken in Kolor_Load. This button
    ''' is also the form's CancelButton, so Escape comes here as well.
    ''' </summary>
    Private Sub ButtonAnuluj_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonAnuluj2.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Loads the selected spot definition: the stored text is split on spaces and its first four
    ''' parts are read as C, M, Y and K, so "0 100 0 10" fills the boxes with 0, 100, 0 and 10. The
    ''' guard keeps the box handlers from previewing each change. Any failure (unknown name, too few
    ''' parts, a value outside a control's range) is swallowed, leaving whatever was set before the
    ''' failure.
    ''' </summary>
    Private Sub CBox_ListaSpot_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CBox_ListaSpot.SelectedIndexChanged
        wczytywanieKolor = True
        Try
            Dim partsc() As String = Split(SpotColorManager.SpotColorDefinitions(CBox_ListaSpot.Text), " ")
            nudC.Value = CInt(partsc(0))
            nudM.Value = CInt(partsc(1))
            nudY.Value = CInt(partsc(2))
            nudK.Value = CInt(partsc(3))


            SliderC.Value = CInt(nudC.Value)
            SliderM.Value = CInt(nudM.Value)
            SliderY.Value = CInt(nudY.Value)
            SliderK.Value = CInt(nudK.Value)

            SpotColorManager.Cyan = CInt(nudC.Value)
            SpotColorManager.Magenta = CInt(nudM.Value)
            SpotColorManager.Yellow = CInt(nudY.Value)
            SpotColorManager.Black = CInt(nudK.Value)

            ' RGB is kept in step with the loaded CMYK by the same 255·(1−C)·(1−K) rule used in
            ' ButtonOK_Click.
            SpotColorManager.Red = CInt(255 * (1 - (SpotColorManager.Cyan / 100)) * (1 - (SpotColorManager.Black / 100)))
            SpotColorManager.Green = CInt(255 * (1 - (SpotColorManager.Magenta / 100)) * (1 - (SpotColorManager.Black / 100)))
            SpotColorManager.Blue = CInt(255 * (1 - (SpotColorManager.Yellow / 100)) * (1 - (SpotColorManager.Black / 100)))

            ' Resetting the tint passes through nudTinta_ValueChanged, which has no guard and so
            ' sets SpotTint to 100. Its preview call returns at once because the guard is
            ' still set.
            SliderTinta.Value = 100
        Catch ex As Exception
        End Try

        ' The name is stored even if the lookup above failed; the guard is cleared first so that
        ' this single Pokaz_kolor call actually renders.
        SpotColorManager.SpotColorName = CBox_ListaSpot.Text
        wczytywanieKolor = False
        Pokaz_kolor()
        _czytajKolor = True
    End Sub

    ''' <summary>
    ''' Deletes the definition named by the list's current text, saves the list, and rebinds the
    ''' combo box to a fresh list built from the definitions, showing each pair's Key. The guard
    ''' stays up while rebinding, and one preview follows.
    ''' </summary>
    Private Sub ButtonX_Usun_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonX_Usun.Click
        wczytywanieKolor = True
        _czytajKolor = True
        SpotColorManager.SpotColorDefinitions.Remove((CBox_ListaSpot.Text))
        SpotColorManager.SaveSpotColorList()
        CBox_ListaSpot.DataSource = New BindingSource(SpotColorManager.SpotColorDefinitions.ToList, Nothing)
        CBox_ListaSpot.DisplayMember = "Key"
        CBox_ListaSpot.Refresh()
        wczytywanieKolor = False
        Pokaz_kolor()
    End Sub

    ''' <summary>
    ''' Saves the box values under the typed name. Removing the name and then adding it makes this
    ''' both an update of an existing entry and the creation of a new one. The stored text is the
    ''' four values joined by spaces, for example "10 0 100 0".
    ''' </summary>
    Private Sub ButtonX_Zapisz_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonX_Zapisz.Click
        wczytywanieKolor = True
        _czytajKolor = True
        If CBox_ListaSpot.Text = "" Or CBox_ListaSpot.Text = My.Resources.LocalizedStrings.txtDuze Then
            SpotColorManager.NaszMsgBox(My.Resources.LocalizedStrings.txtBledna_nazwa_koloru, My.Resources.LocalizedStrings.txtBlad, "33", "", "", "!"c, False)
            CBox_ListaSpot.Focus()
            ' The guard has to be cleared on this early exit too, or every later edit would be
            ' ignored.
            wczytywanieKolor = False
            Exit Sub
        End If
        Dim tmpValue As String = CBox_ListaSpot.Text
        SpotColorManager.SpotColorDefinitions.Remove(CBox_ListaSpot.Text)
        SpotColorManager.SpotColorDefinitions.Add(CBox_ListaSpot.Text, CStr(nudC.Value) & " " & CStr(nudM.Value) & " " & CStr(nudY.Value) & " " & CStr(nudK.Value))
        CBox_ListaSpot.DataSource = New BindingSource(SpotColorManager.SpotColorDefinitions.ToList, Nothing)
        CBox_ListaSpot.DisplayMember = "Key"
        CBox_ListaSpot.Refresh()
        SpotColorManager.SaveSpotColorList()
        ' The typed name is captured before rebinding and written back afterwards, because
        ' replacing the DataSource changes the combo box's selection and text.
        CBox_ListaSpot.Text = tmpValue
        wczytywanieKolor = False
    End Sub

    ''' <summary>
    ''' Starts a new spot definition: the name is cleared, C, M, Y and K are set to 50, and editing,
    ''' saving and deleting are enabled. The guard suppresses previews, and nothing is stored until
    ''' ButtonX_Zapisz is pressed.
    ''' </summary>
    Private Sub ButtonX_Nowy_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonX_Nowy.Click

        wczytywanieKolor = True
        _czytajKolor = False
        CBox_ListaSpot.Text = ""
        nudC.Value = 50
        nudM.Value = 50
        nudY.Value = 50
        nudK.Value = 50
        SliderC.Value = 50
        SliderM.Value = 50
        SliderY.Value = 50
        SliderK.Value = 50
        TableLayoutPanel1.Enabled = True
        CBox_ListaSpot.Focus()
        ButtonX_Usun.Enabled = True
        ButtonX_Zapisz.Enabled = True
        wczytywanieKolor = False
    End Sub

    ''' <summary>
    ''' Snapshots SpotColorManager for Kolor_Closing, then loads every control from it under the
    ''' guard, and draws a single preview once the guard is lowered.
    ''' </summary>
    Private Sub Kolor_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        wczytywanieKolor = True
        ' Each opening starts with no result (Mono keeps the last one), so closing sees OK only
        ' when OK was pressed this time.
        Me.DialogResult = DialogResult.None
        _lastCyan = SpotColorManager.Cyan
        _lastBlack = SpotColorManager.Black
        _lastMagenta = SpotColorManager.Magenta
        _lastYellow = SpotColorManager.Yellow
        ' CByte requires Red, Green and Blue to be within 0 to 255, or it throws
        ' OverflowException.
        _lastR = CByte(SpotColorManager.Red)
        _lastG = CByte(SpotColorManager.Green)
        _lastB = CByte(SpotColorManager.Blue)
        _lastIsSpotColor = SpotColorManager.IsSpotColor
        _lastSName = SpotColorManager.SpotColorName
        _lastTint = SpotColorManager.SpotTint
        _lastCMYK = SpotColorManager.IsCmykColor
        _lastColorPrefix = SpotColorManager.ColorPrefix

        nudC.Value = SpotColorManager.Cyan
        nudM.Value = SpotColorManager.Magenta
        nudY.Value = SpotColorManager.Yellow
        nudK.Value = SpotColorManager.Black

        SliderC.Value = SpotColorManager.Cyan
        SliderM.Value = SpotColorManager.Magenta
        SliderY.Value = SpotColorManager.Yellow
        SliderK.Value = SpotColorManager.Black

        nudR.Value = SpotColorManager.Red
        nudG.Value = SpotColorManager.Green
        nudB.Value = SpotColorManager.Blue

        SliderR.Value = SpotColorManager.Red
        SliderG.Value = SpotColorManager.Green
        SliderB.Value = SpotColorManager.Blue
        SliderTinta.Value = SpotColorManager.SpotTint

        CBox_ListaSpot.Text = SpotColorManager.SpotColorName
        wczytywanieKolor = False

        Pokaz_kolor()
        ButtonOK.Focus()
    End Sub

    ''' <summary>
    ''' Keeps the tint box equal to the slider; the inequality tests here and in
    ''' nudTinta_ValueChanged stop the two handlers from setting each other endlessly.
    ''' </summary>
    Private Sub SliderTinta_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SliderTinta.ValueChanged
        If Not (SliderTinta.Value = nudTinta.Value) Then
            nudTinta.Value = SliderTinta.Value
        End If
    End Sub

    ''' <summary>
    ''' Clearing the box raises nudC_ValueChanged, which moves the slider and refreshes the preview;
    ''' the M, Y and K clear buttons work the same way.
    ''' </summary>
    Private Sub BtnKasujC_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnKasujC.Click
        nudC.Value = 0
    End Sub

    Private Sub BtnKasujM_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnKasujM.Click
        nudM.Value = 0
    End Sub

    Private Sub BtnKasujY_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnKasujY.Click
        nudY.Value = 0
    End Sub

    ''' <summary>
    ''' Panels and the caption switch on every CheckedChanged, including when this button is being
    ''' unchecked; the conversion and control reload run only when it becomes checked.
    ''' </summary>
    Private Sub rb_CMYK_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rb_CMYK.CheckedChanged
        PanelSpot.Visible = False
        PanelRGB.Visible = False
        PanelCmyk.Visible = True
        GradientLabel2.Text = My.Resources.LocalizedStrings.txtSkladoweCMYK
        If Not wczytywanieKolor Then
            If rb_CMYK.Checked Then
                ' IsCmykColor is True after CMYK mode and False after RGB mode, and the spot
                ' and all-separations modes leave it alone. The conversion runs only when the RGB
                ' values are the newer ones.
                If Not SpotColorManager.IsCmykColor Then
                    ' Black is 1 minus the largest RGB fraction, and each ink is what remains
                    ' after black, rescaled. For example, RGB 255,128,0 gives K=0, C=0,
                    ' M=(1−0.502)·100 ≈ 50 and Y=100.
                    Dim maxKolorRGB As Single = CSng(Math.Max(Math.Max(SpotColorManager.Red / 255, SpotColorManager.Green / 255), SpotColorManager.Blue / 255))
                    Dim czarny As Single = 1.0F - maxKolorRGB
                    ' Pure black is handled separately because the general formula would divide by
                    ' 1−K = 0.
                    If czarny = 1.0F Then
                        SpotColorManager.Cyan = 0
                        SpotColorManager.Magenta = 0
                        SpotColorManager.Yellow = 0
                        SpotColorManager.Black = 100
                    Else
                        SpotColorManager.Cyan = CInt((1 - SpotColorManager.Red / 255 - czarny) / (1.0F - czarny) * 100)
                        SpotColorManager.Magenta = CInt((1 - SpotColorManager.Green / 255 - czarny) / (1.0F - czarny) * 100)
                        SpotColorManager.Yellow = CInt((1 - SpotColorManager.Blue / 255 - czarny) / (1.0F - czarny) * 100)
                        SpotColorManager.Black = CInt(czarny * 100.0F)
                    End If
                End If
                SpotColorManager.IsSpotColor = False
                SpotColorManager.IsCmykColor = True
                ' The boxes and sliders are filled under the guard, then the preview is drawn
                ' once.
                wczytywanieKolor = True
                nudC.Value = SpotColorManager.Cyan
                nudM.Value = SpotColorManager.Magenta
                nudY.Value = SpotColorManager.Yellow
                nudK.Value = SpotColorManager.Black
                SliderC.Value = CInt(nudC.Value)
                SliderM.Value = CInt(nudM.Value)
                SliderY.Value = CInt(nudY.Value)
                SliderK.Value = CInt(nudK.Value)
                wczytywanieKolor = False
                Pokaz_kolor()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Switching to spot mode loads the current list entry into the CMYK controls. If the current
    ''' text is not a stored name, the lookup throws and the first list entry is used instead.
    ''' </summary>
    Private Sub rb_SPOT_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rb_SPOT.CheckedChanged
        PanelRGB.Visible = False
        PanelCmyk.Visible = True
        PanelSpot.Visible = True
        GradientLabel2.Text = My.Resources.LocalizedStrings.txtSkladoweCMYKAlt


        If Not wczytywanieKolor Then
            If rb_SPOT.Checked Then
                SpotColorManager.IsSpotColor = True
                Dim partsc() As String
                Try
                    partsc = Split(SpotColorManager.SpotColorDefinitions(CBox_ListaSpot.Text), " ")
                Catch
                    CBox_ListaSpot.SelectedIndex = 0
                    partsc = Split(SpotColorManager.SpotColorDefinitions(CBox_ListaSpot.Text), " ")
                End Try
                wczytywanieKolor = True
                nudC.Value = CInt(partsc(0))
                nudM.Value = CInt(partsc(1))
                nudY.Value = CInt(partsc(2))
                nudK.Value = CInt(partsc(3))
                SliderC.Value = CInt(nudC.Value)
                SliderM.Value = CInt(nudM.Value)
                SliderY.Value = CInt(nudY.Value)
                SliderK.Value = CInt(nudK.Value)

                SpotColorManager.Cyan = CInt(nudC.Value)
                SpotColorManager.Magenta = CInt(nudM.Value)
                SpotColorManager.Yellow = CInt(nudY.Value)
                SpotColorManager.Black = CInt(nudK.Value)

                ' Restores the stored tint. If this changes the slider, the change travels through
                ' SliderTinta_ValueChanged to nudTinta_ValueChanged, which writes the same
                ' SpotTint back; its preview call returns because the guard is still set.
                SliderTinta.Value = SpotColorManager.SpotTint

                SpotColorManager.Red = CInt(255 * (1 - (SpotColorManager.Cyan / 100)) * (1 - (SpotColorManager.Black / 100)))
                SpotColorManager.Green = CInt(255 * (1 - (SpotColorManager.Magenta / 100)) * (1 - (SpotColorManager.Black / 100)))
                SpotColorManager.Blue = CInt(255 * (1 - (SpotColorManager.Yellow / 100)) * (1 - (SpotColorManager.Black / 100)))


                wczytywanieKolor = False
                ' The reserved all-separations name cannot be edited, saved, deleted or tinted, so
                ' those controls are disabled for it and enabled for every other name.
                If SpotColorManager.SpotColorName = My.Resources.LocalizedStrings.txtDuze Then
                    TableLayoutPanel1.Enabled = False

                    ButtonX_Zapisz.Enabled = False
                    ButtonX_Usun.Enabled = False
                    SliderTinta.Enabled = False

                Else
                    TableLayoutPanel1.Enabled = True

                    ButtonX_Zapisz.Enabled = True
                    ButtonX_Usun.Enabled = True
                    SliderTinta.Enabled = True

                End If
                Pokaz_kolor()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Hides all component panels, because all-separations mode has no editable values. Pokaz_kolor
    ''' supplies its reserved name and full values.
    ''' </summary>
    Private Sub rb_ALL_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rb_ALL.CheckedChanged
        PanelSpot.Visible = False
        PanelCmyk.Visible = False
        PanelRGB.Visible = False

        If Not wczytywanieKolor Then
            If rb_ALL.Checked Then

                SpotColorManager.IsSpotColor = True
                Pokaz_kolor()

            End If
        End If

    End Sub

    Private Sub SliderTinta_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles SliderTinta.Scroll

    End Sub

    ''' <summary>
    ''' Keeps the slider equal to the box, stores the tint and refreshes the preview. This handler
    ''' does not test the guard, so programmatic tint changes also update SpotTint.
    ''' </summary>
    Private Sub nudTinta_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles nudTinta.ValueChanged
        If Not SliderTinta.Value = nudTinta.Value Then
            SliderTinta.Value = CInt(nudTinta.Value)
        End If
        If rb_SPOT.Checked Then _czytajKolor = False
        ' SpotTint follows the tint at once, in every mode, not only when OK is pressed.
        SpotColorManager.SpotTint = CByte(SliderTinta.Value)
        Pokaz_kolor()
    End Sub

    Private Sub BtnKasujK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnKasujK.Click
        nudK.Value = 0
    End Sub

    Private Sub Kolor_Closing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Closing without OK (Anuluj, Escape or the window's close box) restores the snapshot.
        If Me.DialogResult <> DialogResult.OK Then
            SpotColorManager.Cyan = _lastCyan
            SpotColorManager.Black = _lastBlack
            SpotColorManager.Magenta = _lastMagenta
            SpotColorManager.Yellow = _lastYellow
            SpotColorManager.Red = _lastR
            SpotColorManager.Green = _lastG
            SpotColorManager.Blue = _lastB
            SpotColorManager.IsSpotColor = _lastIsSpotColor
            SpotColorManager.SpotColorName = _lastSName
            SpotColorManager.SpotTint = _lastTint
            SpotColorManager.IsCmykColor = _lastCMYK
            SpotColorManager.ColorPrefix = _lastColorPrefix
        End If
        ' The preview stream is disposed on every close path, whether the edits were kept or
        ' restored.
        ms.Dispose()
    End Sub

    ''' <summary>
    ''' The guard stops nudY_ValueChanged from echoing the value back to the slider and drawing a
    ''' preview of its own; one preview is drawn here after the box is updated.
    ''' </summary>
    Private Sub SliderY_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles SliderY.Scroll
        wczytywanieKolor = True

        nudY.Value = SliderY.Value
        wczytywanieKolor = False
        Pokaz_kolor()
    End Sub

    ''' <summary>
    ''' Switching to RGB converts from CMYK only when IsCmykColor says the CMYK values are the newer
    ''' ones; otherwise the stored RGB is reused. The controls are then filled under the guard and
    ''' previewed once.
    ''' </summary>
    Private Sub rb_RGB_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rb_RGB.CheckedChanged
        PanelCmyk.Visible = False
        PanelSpot.Visible = False
        PanelRGB.Visible = True
        If Not wczytywanieKolor Then
            If rb_RGB.Checked Then
                If SpotColorManager.IsCmykColor Then
                    ' For example C=0, M=100, Y=0, K=20 gives R=255·1·0.8 = 204, G=0 and B=204.
                    SpotColorManager.Red = CInt((255 * (1 - (SpotColorManager.Cyan / 100)) * (1 - (SpotColorManager.Black / 100))))
                    SpotColorManager.Green = CInt((255 * (1 - (SpotColorManager.Magenta / 100)) * (1 - (SpotColorManager.Black / 100))))
                    SpotColorManager.Blue = CInt((255 * (1 - (SpotColorManager.Yellow / 100)) * (1 - (SpotColorManager.Black / 100))))
                End If
                SpotColorManager.IsSpotColor = False
                SpotColorManager.IsCmykColor = False
                wczytywanieKolor = True
                nudR.Value = SpotColorManager.Red
                nudG.Value = SpotColorManager.Green
                nudB.Value = SpotColorManager.Blue
                SliderR.Value = CInt(nudR.Value)
                SliderG.Value = CInt(nudG.Value)
                SliderB.Value = CInt(nudB.Value)

                wczytywanieKolor = False
                Pokaz_kolor()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as SliderY_Scroll: update the box under the guard so its handler stays silent,
    ''' then draw one preview.
    ''' </summary>
    Private Sub SliderR_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles SliderR.Scroll
        wczytywanieKolor = True

        nudR.Value = SliderR.Value
        wczytywanieKolor = False
        Pokaz_kolor()
    End Sub

    Private Sub SliderG_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles SliderG.Scroll
        wczytywanieKolor = True

        nudG.Value = SliderG.Value
        wczytywanieKolor = False
        Pokaz_kolor()
    End Sub

    Private Sub SliderB_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles SliderB.Scroll
        wczytywanieKolor = True

        nudB.Value = SliderB.Value
        wczytywanieKolor = False
        Pokaz_kolor()
    End Sub

    ''' <summary>
    ''' Mirrors the box into its slider and refreshes the preview, unless a programmatic update
    ''' holds the guard; G and B work the same way.
    ''' </summary>
    Private Sub nudR_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles nudR.ValueChanged
        If Not wczytywanieKolor Then
            SliderR.Value = CInt(nudR.Value)
            Pokaz_kolor()
        End If
    End Sub

    Private Sub nudG_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles nudG.ValueChanged
        If Not wczytywanieKolor Then

            SliderG.Value = CInt(nudG.Value)
            Pokaz_kolor()
        End If
    End Sub

    Private Sub nudB_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles nudB.ValueChanged
        If Not wczytywanieKolor Then
            SliderB.Value = CInt(nudB.Value)
            Pokaz_kolor()
        End If
    End Sub

    ''' <summary>
    ''' The K, C and M sliders follow the SliderY_Scroll pattern: the box is set under the guard,
    ''' then a single preview is drawn.
    ''' </summary>
    Private Sub SliderK_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles SliderK.Scroll
        wczytywanieKolor = True

        nudK.Value = SliderK.Value
        wczytywanieKolor = False
        Pokaz_kolor()
    End Sub

    Private Sub SliderC_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles SliderC.Scroll
        wczytywanieKolor = True

        nudC.Value = SliderC.Value
        wczytywanieKolor = False
        Pokaz_kolor()
    End Sub

    Private Sub SliderM_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles SliderM.Scroll
        wczytywanieKolor = True

        nudM.Value = SliderM.Value
        wczytywanieKolor = False
        Pokaz_kolor()
    End Sub
End Class
End Namespace
