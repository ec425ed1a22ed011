Imports PdfSharp.Pdf.IO
Imports StringResources

' The colour dialog with its spot-colour list, the options dialog and the settings slots, behind the start (Workspace).
Public Class DialogTests
    Private Shared ReadOnly Property CsvFile As String
        Get
            Return SpotColorManager.AppDataFolder & My.Resources.LocalizedStrings.txtRUstawienia_ListaKolorowDodatkowych
        End Get
    End Property

    ' The marker colour button opens the colour dialog; fill answers it.
    Private Shared Sub ChooseColour(f As MarkerForm, fill As Action(Of Form_Kolor))
        StartTests.AnswerNextDialog(Sub(d) fill(CType(d, Form_Kolor)))
        Workspace.Click(f.bkt_00_MarkerKolor)
    End Sub

    ' The Options or the settings-slot button opens its dialog; fill answers it.
    Private Shared Sub Options(f As MarkerForm, button As Button, fill As Action(Of Form))
        StartTests.AnswerNextDialog(fill)
        Workspace.Click(button)
    End Sub

    ' Run on a dropped one-page PDF; returns the merged file, named as MarkTests.Output names it.
    Private Shared Function Run(f As MarkerForm) As String
        Workspace.Drop(f, Workspace.MakePdf("in.pdf", 595, 842))
        Workspace.Answer(Workspace.Accept(Path.Combine(Workspace.Folder, "job.pdf")))
        Workspace.Click(f.ButtonX_Wykonaj)
        Return Workspace.Output(Path.Combine(Workspace.Folder, "job.pdf"))
    End Function

    <Fact>
    Public Sub SavedSpotColoursAreFoundWhenTheDialogIsOpenedAgain()
        Dim f = Workspace.Start()
        Try
            ChooseColour(f, Sub(k)
                                k.rb_SPOT.Checked = True
                                For Each ink In {"Ink A", "Ink B"}
                                    k.ButtonX_Nowy.PerformClick()
                                    k.CBox_ListaSpot.Text = ink
                                    k.nudC.Value = Asc(ink.Last) : k.nudK.Value = 7
                                    k.ButtonX_Zapisz.PerformClick()
                                Next
                                k.ButtonAnuluj2.PerformClick()
                            End Sub)
            SpotColorManager.LoadSpotColorsFromCsv() ' as the next start reads it
            Dim found As String = Nothing
            ChooseColour(f, Sub(k)
                                k.rb_SPOT.Checked = True
                                k.CBox_ListaSpot.SelectedIndex = k.CBox_ListaSpot.FindStringExact("Ink B")
                                found = $"{k.CBox_ListaSpot.Items.Count}: {k.nudC.Value} {k.nudM.Value} {k.nudY.Value} {k.nudK.Value}"
                                k.ButtonAnuluj2.PerformClick()
                            End Sub)
            Assert.Equal("3: 66 50 50 7", found)
            Assert.Equal({"Ink A,65,50,50,7", "Ink B,66,50,50,7", "Spot 1,0,100,100,0"}, File.ReadAllLines(CsvFile))
        Finally
            Workspace.Close(f)
        End Try
    End Sub

    <Fact>
    Public Sub CsvLinesOutsideZeroToHundredAreDropped()
        Dim f = Workspace.Start()
        Try
            File.WriteAllText(CsvFile, "High,0,101,0,0" & vbLf & "Low,-1,0,0,0" & vbLf & "Word,a,0,0,0" & vbLf)
            SpotColorManager.LoadSpotColorsFromCsv()
            Assert.Empty(File.ReadAllLines(CsvFile))
            File.WriteAllText(CsvFile, "Good,0,50,100,0" & vbLf & "Also,100,0,0,100" & vbLf)
            SpotColorManager.LoadSpotColorsFromCsv()
            Assert.Equal({"Also,100,0,0,100", "Good,0,50,100,0"}, File.ReadAllLines(CsvFile))
        Finally
            Workspace.Close(f)
        End Try
    End Sub

    <Fact>
    Public Sub ChosenCmykColourIsStoredAndUsedForTheMarks()
        Dim f = Workspace.Start()
        Try
            ChooseColour(f, Sub(k)
                                k.rb_CMYK.Checked = True
                                k.nudC.Value = 0 : k.nudM.Value = 0 : k.nudY.Value = 100 : k.nudK.Value = 0
                                k.ButtonOK.PerformClick()
                            End Sub)
            Dim node = SpotColorManager.SettingsDocument.SelectSingleNode("//Color/bkt_00_MarkerKolor")
            Assert.Equal("CMYK  0 0 100 0 100", String.Join(" ", node.ChildNodes.Cast(Of XmlNode).Select(Function(n) n.InnerText)))
            Assert.EndsWith(" C: 0 M: 0 Y: 100 K: 0", f.bkt_00_MarkerKolor.Text)
            ChooseColour(f, Sub(k) ' an edit, then the window's close box: as Cancel, nothing of the edit is kept
                                k.nudC.Value = 40
                                k.Close()
                            End Sub)
            Assert.Equal(0, SpotColorManager.Cyan)
            Dim pdf = Run(f)
            ' Page 1 at 72 dpi: the marks are yellow now, where the settings had them magenta.
            Using png = Workspace.Render(pdf)
                Dim colours = (From x In Enumerable.Range(0, png.Width) From y In Enumerable.Range(0, 31) Select png.GetPixel(x, y)).ToList()
                Assert.InRange(colours.Where(Function(c) c.R > 200 AndAlso c.G > 200 AndAlso c.B < 80).Count, 20, 5000)
                Assert.DoesNotContain(colours, Function(c) c.R > 150 AndAlso c.G < 120 AndAlso c.B > 80)
            End Using
        Finally
            Workspace.Close(f)
        End Try
    End Sub

    <Fact>
    Public Sub AuthorSetInOptionsIsInTheWrittenPdf()
        Dim f = Workspace.Start()
        Try
            Options(f, f.Button1, Sub(d)
                                      Dim o = CType(d, Form_Opcje)
                                      o.tbf_PDFW_Autor.Focus()
                                      o.tbf_PDFW_Autor.Text = "Jan Kowalski"
                                      o.cmt_PdfVersion.SelectedIndex = 3
                                      o.ButtonX_OK.Focus()
                                      o.ButtonX_OK.PerformClick()
                                  End Sub)
            Using written = PdfReader.Open(Run(f), PdfDocumentOpenMode.Import)
                Assert.Equal("Jan Kowalski", written.Info.Author)
                Assert.Equal(16, written.Version)
            End Using
        Finally
            Workspace.Close(f)
        End Try
    End Sub

    <Fact>
    Public Sub CancelInOptionsRestoresTheSettings()
        Dim f = Workspace.Start()
        Try
            Dim typed As String = Nothing
            Options(f, f.Button1, Sub(d)
                                      Dim o = CType(d, Form_Opcje)
                                      o.tbf_PDFW_Tytul.Focus()
                                      o.tbf_PDFW_Tytul.Text = "Zmieniony"
                                      o.cmt_PdfVersion.SelectedIndex = 4
                                      o.ButtonX_Anuluj.Focus()
                                      typed = SpotColorManager.ReadStringSetting("tbf_PDFW_Tytul") & SpotColorManager.ReadIntSetting("cmt_PdfVersion")
                                      o.ButtonX_Anuluj.PerformClick()
                                  End Sub)
            Assert.Equal("Zmieniony4", typed)
            Assert.Equal("1", SpotColorManager.ReadStringSetting("tbf_PDFW_Tytul") & SpotColorManager.ReadIntSetting("cmt_PdfVersion"))
        Finally
            Workspace.Close(f)
        End Try
    End Sub

    <Fact>
    Public Sub SlotSavedWithNoteOpensAgain()
        Dim f = Workspace.Start()
        Try
            For Each note In {"Notatka 3", "Druga"} ' the second round saves a document loaded from a slot file
                Options(f, f.ButtonSave, Sub(d)
                                             Dim u = CType(d, Form_Ustawienia)
                                             u.Rb2.Checked = True
                                             u.tb_Note.Text = note
                                             StartTests.AnswerNextDialog(Sub(m) m.DialogResult = DialogResult.Yes)
                                             u.ButtonSave.PerformClick()
                                         End Sub)
                f.nst_DlugoscA.Value = 20
                Dim shown As String = Nothing
                Options(f, f.ButtonSave, Sub(d)
                                             shown = CType(d, Form_Ustawienia).tb_Note.Text
                                             CType(d, Form_Ustawienia).ButtonOpen.PerformClick()
                                         End Sub)
                Assert.Equal(note, shown)
                Assert.Equal(10D, f.nst_DlugoscA.Value)
                Assert.Equal(28.3F, SpotColorManager.ReadFloatSetting("nst_DlugoscA"))
                Assert.Equal(My.Resources.Save & "3" & My.Resources.Colors, f.ButtonSave.Text)
            Next
            Dim settings As New XmlDocument
            settings.Load(Path.Combine(SpotColorManager.AppDataFolder, "Settings.xml"))
            Assert.Equal("Druga", settings.SelectSingleNode("//Colors").ChildNodes(2).InnerText)
            Dim message As String = Nothing
            Options(f, f.ButtonSave, Sub(d) ' slot 6, never saved: reported, and the settings stay
                                         CType(d, Form_Ustawienia).Rb5.Checked = True
                                         StartTests.AnswerNextDialog(Sub(m) message = m.Controls.Find("LabelX_komunikat", True)(0).Text)
                                         CType(d, Form_Ustawienia).ButtonOpen.PerformClick()
                                     End Sub)
            Assert.Contains("Marker_5.xml", message)
            Assert.Equal(28.3F, SpotColorManager.ReadFloatSetting("nst_DlugoscA"))
        Finally
            Workspace.Close(f)
        End Try
    End Sub
End Class
