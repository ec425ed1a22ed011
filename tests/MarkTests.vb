Imports PdfSharp.Pdf.IO
Imports StringResources

' The marking jobs through the program's own code, behind the start (Workspace): a PDF opened by dropping it, page
' navigation and the preview, Run (one PDF per page, then merged), the folder job, a page file that cannot be written.
Public Class MarkTests
    ' Three pages: A4 portrait, landscape, portrait (points). Marker type A of the settings adds 28.3 pt each side.
    Private Shared ReadOnly Three As Integer() = {595, 842, 842, 595, 595, 842}

    Private Shared Function Sizes(file As String) As String()
        Using d = PdfReader.Open(file, PdfDocumentOpenMode.Import)
            Return d.Pages.Cast(Of PdfSharp.Pdf.PdfPage).Select(Function(p) $"{Math.Round(p.Width.Point)}x{Math.Round(p.Height.Point)}").ToArray()
        End Using
    End Function

    Private Shared ReadOnly Property Preview As String
        Get
            Return AppPaths.FileInstaller._targetDirectory & StringTable.GetString(21478)
        End Get
    End Property

    <Fact>
    Public Sub StartLoadsTheSettingsDocuments()
        Dim f = Workspace.Start()
        Try
            Assert.False(SpotColorManager.IsInitializing)
            Assert.Equal(10D, f.nst_DlugoscA.Value)
            Assert.Equal("CMYK", f.TabColors(0).ToString)
        Finally
            Workspace.Close(f)
        End Try
    End Sub

    <Fact>
    Public Sub DroppedPdfShowsPageCountAndPreview()
        Dim f = Workspace.Start()
        Try
            Dim shown = Workspace.Answer()
            Workspace.Drop(f, Workspace.MakePdf("in.pdf", Three))
            Assert.Equal("", String.Join("|", shown))
            Assert.Equal(3D, f.nud_Filepage.Maximum)
            Assert.Contains("3", f.Lbl_IloscStron.Text)
            Assert.Equal({"652x898"}, Sizes(Preview))
            Assert.True(f.ButtonX_Wykonaj.Enabled)
        Finally
            Workspace.Close(f)
        End Try
    End Sub

    <Fact>
    Public Sub NextPageRedrawsPreviewWithThatPage()
        Dim f = Workspace.Start()
        Try
            Workspace.Drop(f, Workspace.MakePdf("in.pdf", Three))
            f.nud_Filepage.Value = 2
            Using png = Workspace.Render(Preview) ' page 2 is the dark grey one
                Assert.Equal(Drawing.Color.DarkGray.ToArgb, png.GetPixel(326, 449).ToArgb)
            End Using
            Assert.Contains(StringTable.GetString(21426) & "297" & StringTable.GetString(21272), f.Text)
            ' The correction strip on side 3 (2.8 pt) lies along the right page edge, as side 2's along the left.
            SpotColorManager.SettingsDocument.SelectSingleNode("//" & StringTable.GetString(18652)).InnerText = "True"
            SpotColorManager.SettingsDocument.SelectSingleNode("//" & StringTable.GetString(21158)).InnerText = "3"
            f.nud_Filepage.Value = 1
            Using png = Workspace.Render(Preview)
                Assert.Equal(Drawing.Color.FromArgb(236, 0, 140).ToArgb, png.GetPixel(650, 300).ToArgb)
            End Using
        Finally
            Workspace.Close(f)
        End Try
    End Sub

    <Fact>
    Public Sub RunWritesOneMergedPdfWithMarksAroundEveryPage()
        Dim f = Workspace.Start()
        Try
            Workspace.Drop(f, Workspace.MakePdf("in.pdf", Three))
            Dim chosen = Path.Combine(Workspace.Folder, "out", "job.pdf")
            Directory.CreateDirectory(Path.GetDirectoryName(chosen))
            Dim shown = Workspace.Answer(Workspace.Accept(chosen))
            Workspace.Click(f.ButtonX_Wykonaj)
            Assert.Equal(1, shown.Count)
            Assert.Equal({"652x898", "652x898", "652x898"}, Sizes(Workspace.Output(chosen)))
            Assert.False(File.Exists(Workspace.Output(chosen, "1")))
            ' Page 1 at 72 dpi: the marks (magenta) lie in the 28 pt margin, the page itself (grey) inside it.
            Using png = Workspace.Render(Workspace.Output(chosen))
                Dim marks = From x In Enumerable.Range(0, png.Width) From y In Enumerable.Range(0, png.Height)
                            Let c = png.GetPixel(x, y) Where c.R > 150 AndAlso c.G < 120 AndAlso c.B > 80 Select x, y
                Assert.InRange(marks.Count, 100, 5000)
                Assert.All(marks, Sub(m) Assert.True(m.x < 31 OrElse m.x > 620 OrElse m.y < 31 OrElse m.y > 867))
                Assert.Equal(Drawing.Color.LightGray.ToArgb, png.GetPixel(326, 450).ToArgb)
            End Using
        Finally
            Workspace.Close(f)
        End Try
    End Sub

    <Fact>
    Public Sub FolderJobMarksEveryPdfOfTheFolderAfterARun()
        Dim f = Workspace.Start()
        Try
            Dim a = Workspace.MakePdf(Path.Combine("folder", "a.pdf"), 595, 842)
            Workspace.MakePdf(Path.Combine("folder", "b.pdf"), 842, 595, 595, 842)
            Workspace.Drop(f, a)
            Dim shown = Workspace.Answer(Workspace.Accept(Path.Combine(Workspace.Folder, "folder", "a.pdf")), Workspace.Accept())
            Workspace.Click(f.ButtonX_Wykonaj)
            f.GroupBar1.SelectedItem = 3 ' the Opcje panel, which holds the folder button
            Workspace.Click(f.ButtonFolder)
            Assert.Equal(2, shown.Count)
            Dim folder = Path.GetDirectoryName(a)
            Assert.Equal({"652x898"}, Sizes(Workspace.Output(Path.Combine(folder, "a.pdf"), "1")))
            Assert.Equal({"652x898"}, Sizes(Workspace.Output(Path.Combine(folder, "b.pdf"), "1")))
            Assert.Equal({"652x898"}, Sizes(Workspace.Output(Path.Combine(folder, "b.pdf"), "2")))
        Finally
            Workspace.Close(f)
        End Try
    End Sub

    <Fact>
    Public Sub PageFileThatCannotBeWrittenIsReportedAndTheRestMerged()
        Dim f = Workspace.Start()
        Try
            Workspace.Drop(f, Workspace.MakePdf("in.pdf", Three))
            Dim chosen = Path.Combine(Workspace.Folder, "out", "job.pdf")
            Directory.CreateDirectory(Path.GetDirectoryName(chosen))
            Directory.CreateDirectory(Workspace.Output(chosen, "2")) ' a folder where page 2's file goes
            Dim shown = Workspace.Answer(Workspace.Accept(chosen))
            Workspace.Click(f.ButtonX_Wykonaj)
            Assert.Equal(2, shown.Count)
            Assert.Equal(My.Resources.LocalizedStrings.txtKomunikat & ": " & My.Resources.LocalizedStrings.txtNie_mozna_poprawnie_zapisac_pliku & """" & Workspace.Output(chosen, "2") & """", shown(1).Split(ChrW(10))(0))
            Assert.Equal({"652x898", "652x898"}, Sizes(Workspace.Output(chosen)))
        Finally
            Workspace.Close(f)
        End Try
    End Sub

    <Fact>
    Public Sub MarkerTabChoosesTheMarksDrawnAndIsKept()
        Dim f = Workspace.Start()
        Try
            Workspace.Drop(f, Workspace.MakePdf("in.pdf", Three))
            Assert.Contains(": LS - 1CM,", f.GroupBarItemMarkery.Text)
            f.GroupBar1.SelectedItem = 2 ' the Markery panel, which holds the tabs
            Assert.NotEqual(IntPtr.Zero, f.TabControlAdv1.Handle) ' shown, as the panel shows it: it raises its selection change only then
            f.TabControlAdv1.SelectedIndex = 2
            Assert.Equal({"612x859"}, Sizes(Preview))
            Assert.Contains(": SP - 0,3CM,", f.GroupBarItemMarkery.Text)
            f.TabControlAdv1.SelectedIndex = 0
            SpotColorManager.SettingsDocument.SelectSingleNode("//SelectedTab").InnerText = "SP"
            f.PrzywrocWartosciKontrolek()
            Assert.Equal(2, f.TabControlAdv1.SelectedIndex)
            ' Type D marks the pages its own combo box chooses (all), not those type A chose before it (odd).
            SpotColorManager.SettingsDocument.SelectSingleNode("//" & StringTable.GetString(13822)).InnerText = "1"
            f.TabControlAdv1.SelectedIndex = 0
            f.nud_Filepage.Value = 2
            f.TabControlAdv1.SelectedIndex = 3
            Using png = Workspace.Render(Preview) ' the frame of type D, 2.8 pt wide, on the page's edge
                Assert.Equal(Drawing.Color.FromArgb(236, 0, 140).ToArgb, png.GetPixel(1, 300).ToArgb)
            End Using
        Finally
            Workspace.Close(f)
        End Try
    End Sub
    <Fact>
    Public Sub SettingControlsStoreTheirValueAndRedrawWhenTheirThirdLetterIsT()
        Dim f = Workspace.Start()
        Try
            Workspace.Drop(f, Workspace.MakePdf("in.pdf", Three))
            Dim node = Function(name As String) SpotColorManager.SettingsDocument.SelectSingleNode("//" & name).InnerText
            File.Delete(Preview)
            f.nst_DlugoscA.Value = 12.5D ' millimetres, stored in points
            Assert.Equal(35.43, CDbl(node("nst_DlugoscA")), 2)
            Assert.True(File.Exists(Preview))
            File.Delete(Preview)
            f.rbt_ObrotPlikuWejsciowego090.Checked = True ' the radio's last three letters are its value
            Assert.Equal("90", node("ObrotPlikuWejsciowego"))
            Assert.True(File.Exists(Preview))
            File.Delete(Preview)
            f.cmt_MarkerStronyA.SelectedIndex = 2
            Assert.Equal("2", node("cmt_MarkerStronyA"))
            Assert.True(File.Exists(Preview))
            File.Delete(Preview)
            f.cbf_Linearyzacja.CheckState = CheckState.Checked ' "f": stored, no redraw
            Assert.Equal("True", node("cbf_Linearyzacja"))
            Assert.False(File.Exists(Preview))
        Finally
            Workspace.Close(f)
        End Try
    End Sub
End Class
