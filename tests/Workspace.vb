Imports System.Reflection
Imports PdfSharp.Drawing
Imports StringResources

' The documents the start-up routine (MarkerForm.InitializeWorkspace) opens, made by the test in a temporary
' folder that stands for LocalApplicationData (Mono takes it from XDG_DATA_HOME). Their names and the nodes the
' code reads by a hidden string are the tokens the string table stand-in gives ("S" & id); the nodes the code
' names in plain text (control names, restore keys) keep those names. Sizes are in points.
Friend Class Workspace
    ' Read as "//" & token: marker type A (2988) with 10 mm arms, 5 marks on each side, all pages; the stored A4
    ' size (sizing mode 3, none of the modes 0-2, which write through hidden node paths), no rotation, feed edge 0,
    ' no correction line, no fixed page, merge.
    Private Const TokenValues As String = "12178=False 12298=595.3 12408=841.9 12490=False 13072=3 13114=3 13154=8.5 " &
        "13184=2.8 13212=3 13254=3 13294=8.5 13324=3 13366=3 13434=28.3 13462=5 13504=5 13586=0 13750=28.3 13778=1 " &
        "13822=0 14054=0 15702=100 15744=100 15788=841.9 15830=595.3 16850=0 17172=0 17780=0 18618=2.8 18652=False " &
        "18830=0 18982=0 20956=False 21018= 21056=S2988 21104=0 21158=0 21916=3 21960=0"
    ' Read by control name (mm controls hold points) or by the plain keys of the restore code.
    Private Const PlainValues As String = "nst_DlugoscA=28.3 nst_GruboscA=1.4 nst_DlugoscB=28.3 nst_GruboscB=1.4 " &
        "nst_GruboscD=2.8 nst_WielkoscC=8.5 nst_SrednicaE=8.5 nst_MPDFP=0 nst_SzerokoscLK=2.8 nst_OdlegloscLK=0 " &
        "nst_SzerokoscWartosc=595.3 nst_WysokoscWartosc=841.9 nst_CentrujSzerokosc=595.3 nst_CentrujWysokosc=841.9 " &
        "nit_LiczbaOsXLewaA=5 nit_LiczbaOsXPrawaA=5 nit_LiczbaOsXLewaB=3 nit_LiczbaOsXPrawaB=3 nit_LiczbaOsXLewaC=3 " &
        "nit_LiczbaOsXPrawaC=3 nit_LiczbaOsXLewaE=3 nit_LiczbaOsXPrawaE=3 cmt_MarkerStronyA=0 cmt_MarkerStronyB=0 " &
        "cmt_MarkerStronyC=0 cmt_MarkerStronyD=0 cmt_MarkerStronyE=0 cmt_MarkeryPosrednieA=0 cmt_MarkeryPosrednieB=0 " &
        "cmt_LKStrony=0 cbt_LiniaKorekcyjna=False cbt_CentrujNaStronie=False cbt_PreviewTrue=True cbf_Linearyzacja=False " &
        "cbf_TloPrzegladarki=False ObrotPlikuWejsciowego=0 KrawedzPodajaca=0 MetodaSkalowania=0 SkalowanieSzerWys=0 " &
        "SelectedTab=LS LOGO_Prom=14.2 LOGO_Lesy=1 LOGO_Leya=0 Width=0,1 Width1=0,1 CS=False Unit=False"
    ' Nested: the marker colour (model, ink, C, M, Y, K, tint: magenta), the percent spinners, the PDF options.
    Private Const NestedNodes As String = "<Color><bkt_00_MarkerKolor><a>cmyk</a><a/><a>0</a><a>100</a><a>0</a><a>0</a>" &
        "<a>100</a></bkt_00_MarkerKolor></Color><CutOffLine><nud_ProcentSzerokosc>100</nud_ProcentSzerokosc>" &
        "<nud_ProcentWysokosc>100</nud_ProcentWysokosc></CutOffLine><General_Settings><tbf_PDFW_Autor/><tbf_PDFW_Tytul/>" &
        "<tbf_PDFW_Temat/><tbf_PDFW_Keywords/><tbf_AddTAM/><cmt_PdfVersion>1</cmt_PdfVersion><CheckBox1>False</CheckBox1>" &
        "</General_Settings>"

    Friend Shared Folder As String

    ' A new LocalApplicationData with the general settings document (its root is the slot node 11708, which holds
    ' slot 0 and the slot notes), the slot's marker settings document (its root is node 21524, which the folder
    ' job copies and restores) and a spot-colour list of one ink.
    Friend Shared Function Make() As String
        Folder = Path.Combine(Path.GetTempPath(), "addmarker-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Folder)
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", Folder)
        Dim app = Path.Combine(Folder, StringTable.GetString(20376))
        Directory.CreateDirectory(app)
        File.WriteAllText(app & StringTable.GetString(12010), "<?xml version=""1.0"" encoding=""utf-8""?><" & StringTable.GetString(11708) & "><Nr_Kolorow_SB>0</Nr_Kolorow_SB><Colors>" &
                          String.Concat(Enumerable.Repeat("<Note/>", 10)) & "</Colors></" & StringTable.GetString(11708) & ">")
        Dim root = StringTable.GetString(21524)
        Dim x As New Text.StringBuilder("<" & root & ">")
        For Each kv In TokenValues.Split(" "c).Select(Function(s) "S" & s).Concat(PlainValues.Split(" "c))
            Dim p = kv.Split("="c)
            x.AppendFormat("<{0}>{1}</{0}>", p(0), p(1))
        Next
        File.WriteAllText(app & StringTable.GetString(11948) & "0" & StringTable.GetString(11978), x.Append(NestedNodes).Append("</" & root & ">").ToString())
        File.WriteAllText(app & My.Resources.LocalizedStrings.txtRUstawienia_ListaKolorowDodatkowych, "Spot 1,0,100,100,0")
        Return Folder
    End Function

    ' A PDF of the given page sizes (width, height in points, page after page), each page filled light grey.
    Friend Shared Function MakePdf(name As String, ParamArray sizes As Integer()) As String
        Dim doc As New PdfSharp.Pdf.PdfDocument()
        For i = 0 To sizes.Length - 1 Step 2
            Dim p = doc.AddPage()
            p.Width = PdfSharp.Drawing.XUnit.FromPoint(sizes(i))
            p.Height = PdfSharp.Drawing.XUnit.FromPoint(sizes(i + 1))
            Using g = XGraphics.FromPdfPage(p)
                g.DrawRectangle(If(i Mod 4 = 0, XBrushes.LightGray, XBrushes.DarkGray), 0, 0, sizes(i), sizes(i + 1))
            End Using
        Next
        Dim file = Path.Combine(Folder, name)
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        doc.Save(file)
        Return file
    End Function

    ' The start as far as the user reaches it: the licence and trial check of MainApplication, then the main
    ' form's Load (InitializeWorkspace) with the documents made above. It stops at its first migration check,
    ' whose node path is a hidden string (the token finds no node); the test goes on behind that point with the
    ' steps that follow it there. The form is not shown: a second Load would stop at the same place. Before that
    ' the start warns that it could not install its bundled files: their archive, under a hidden name, is not here.
    Friend Shared Function Start() As MarkerForm
        Make()
        SpotColorManager.IsInitializing = True ' as at the program's start; an earlier test in this process cleared it
        SpotColorManager.LastFilePath = ""
        StartTests.RunStartupCheck()
        Dim f = My.Forms.MarkerForm
        Dim warning As String = Nothing
        StartTests.AnswerNextDialog(Sub(d) warning = d.Controls.Find("LabelX_komunikat", True)(0).Text)
        Dim stopped = Assert.Throws(Of TargetInvocationException)(Sub() MainFormTests.Raise(f, "OnLoad", EventArgs.Empty))
        Assert.IsType(Of NullReferenceException)(stopped.InnerException)
        Assert.Contains(StringTable.GetString(23740), warning)
        Assert.Equal(StringTable.GetString(21524), SpotColorManager.SettingsDocument.DocumentElement.Name)
        f.TabColorsText(0) = StringTable.GetString(20452)
        f.TabColorsText(1) = StringTable.GetString(20482)
        SpotColorManager.AttachControlHandlers(f)
        SpotColorManager.LoadSpotColorsFromCsv()
        f.PrzywrocWartosciKontrolek()
        f.UpdateLicense()
        f.tryb = f.cbt_PreviewTrue.Checked
        SpotColorManager.IsInitializing = False
        f.ButtonX_Wykonaj.Enabled = False
        My.Forms.SplashScreen1.Close()
        Return f
    End Function

    ' Clicks a button as the user does (the form is not shown, so PerformClick would not).
    Friend Shared Sub Click(button As Control)
        MainFormTests.Raise(button, "OnClick", EventArgs.Empty)
    End Sub

    ' Drops the file on the form, as the window system does: the form's DragDrop event with a file list.
    Friend Shared Sub Drop(f As MarkerForm, file As String)
        Dim e As New DragEventArgs(New DataObject(DataFormats.FileDrop, {file}), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)
        GetType(Form).GetMethod("OnDragDrop", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {e})
    End Sub

    Private Shared _answering As Timer

    ' Answers the modal dialogs the program shows, in turn, as the user would; a dialog beyond the answers given
    ' is only closed. Returns what each dialog showed (title: message).
    Friend Shared Function Answer(ParamArray answers As Action(Of Form)()) As List(Of String)
        Dim shown As New List(Of String), last As Form = Nothing
        _answering = New Timer With {.Interval = 50}
        AddHandler _answering.Tick, Sub()
                                        If last IsNot Nothing AndAlso last.Visible Then Return
                                        last = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal AndAlso x.Visible)
                                        If last Is Nothing Then Return
                                        shown.Add(last.Text & ": " & String.Join("", last.Controls.Find("LabelX_komunikat", True).Select(Function(c) c.Text)))
                                        If shown.Count <= answers.Length Then answers(shown.Count - 1)(last)
                                        If last.Visible Then last.Close()
                                    End Sub
        _answering.Start()
        Return shown
    End Function

    ' The file dialog's answer: the file name typed, then its Save/OK button.
    Friend Shared Function Accept(Optional fileName As String = Nothing) As Action(Of Form)
        Return Sub(d)
                   If fileName IsNot Nothing Then d.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = fileName
                   CType(d.AcceptButton, Button).PerformClick()
               End Sub
    End Function

    Friend Shared Sub Close(f As MarkerForm)
        If _answering IsNot Nothing Then _answering.Dispose() : _answering = Nothing
        f.Dispose()
        SpotColorManager.IsInitializing = True ' and no document, as at the start, for the tests that follow
        SpotColorManager.LastFilePath = ""
        My.Forms.MarkerForm = Nothing
        My.Forms.DialogForm = Nothing
        My.Forms.Form_Kolor = Nothing
        Try : Directory.Delete(Folder, True) : Catch ex As IOException : End Try
    End Sub

    ' Page 1 of a PDF at 72 dpi, rendered by pdftoppm.
    Friend Shared Function Render(pdf As String) As Drawing.Bitmap
        Dim png = Path.Combine(Folder, Guid.NewGuid().ToString("N"))
        Process.Start("pdftoppm", $"-r 72 -f 1 -l 1 -singlefile -png ""{pdf}"" ""{png}""").WaitForExit()
        Return New Drawing.Bitmap(png & ".png")
    End Function

    ' The names Run gives its files beside the chosen one: "" for the merged file, or a page number.
    Friend Shared Function Output(chosen As String, Optional page As String = "") As String
        If page <> "" Then page = StringTable.GetString(21010) & Left(My.Resources.LocalizedStrings.txtStrona, 1).ToUpper & page
        Return Path.GetDirectoryName(chosen) & StringTable.GetString(20992) & Path.GetFileNameWithoutExtension(chosen) & page & StringTable.GetString(21042) & StringTable.GetString(20998)
    End Function
End Class
