' Shared state and helpers for building and saving PDF output with ceTe DynamicPDF, driven by a
' settings XmlDocument and by WinForms controls that were created from it. LoadControlValues
' copies stored values into controls. AttachControlHandlers wires the controls' events so each
' change updates the matching XML node and, for some controls, asks MarkerForm to rescale and
' redraw the preview. Spot colour definitions travel from a comma-separated file into
' SpotColorDefinitions, then into Form_Kolor's list, and are written back to the file from that
' list. SavePdfDocument clears the target through DeleteFileWithRetry, and the two talk through
' both its return value and the shared IsFileLocked flag.
Imports System.IO
Imports System.Xml
Imports System.Globalization

Imports ceTe.DynamicPDF
Imports ceTe.DynamicPDF.Merger
Imports ceTe.DynamicPDF.PageElements

Namespace Common
Module SpotColorManager

    ''' <summary>
    ''' While True, every control handler below returns without touching SettingsDocument. It must
    ''' be True while LoadControlValues runs and set False only after the controls hold their
    ''' values.
    ''' </summary>
    Public IsInitializing As Boolean = True '- blokuje zmiany w Dokumentach XML
    ''' <summary>
    ''' The Read*Setting helpers and all control handlers address nodes here by a resource prefix
    ''' followed by a key, usually the control's name.
    ''' </summary>
    Public SettingsDocument As New XmlDocument '- dokument Ustawienia
    Public Xml_Dokumenty As New XmlDocument
    Public CurrentNode As XmlNode '- wskazuje na Aktualny element Dokumentu w XML

    ''' <summary>
    ''' Declared with upper bound 3, so it holds four areas, indices 0 to 3.
    ''' </summary>
    Public StampAreas(3) As ImportedPageArea
    Public CurrentDocument As PdfDocument = Nothing '- obiekt zrodlowego pliku PDF
    Public LastFilePath As String = ""
    Public CurrentPage As ImportedPage = Nothing

    Public BackgroundArea As ImportedPageArea = Nothing
    Public OverlayArea As ImportedPageArea = Nothing

    ''' <summary>
    ''' Keyed by colour name and kept in sorted key order; the value holds the four CMYK numbers.
    ''' </summary>
    Public SpotColorDefinitions As New SortedDictionary(Of String, String)

    ''' <summary>
    ''' Set by DeleteFileWithRetry and read by SavePdfDocument after its delete loop; True means the
    ''' user gave up on a busy or read-only target, so nothing is drawn.
    ''' </summary>
    Public IsFileLocked As Boolean = False
    Public AbortRequested As Boolean = False
    Public IsBusy As Boolean = False

    Public Red As Integer
    Public Green As Integer
    Public Blue As Integer
    Public Cyan As Integer
    Public Black As Integer
    Public Magenta As Integer
    Public Yellow As Integer

    Public IsSpotColor As Boolean
    Public SpotColorName As String
    Public SpotTint As Byte
    Public ColorPrefix As String

    ''' <summary>
    ''' All four CMYK channels are at 1.0. This is used as the alternate colour of SpotInk, so
    ''' DefaultSpotColor is that ink at full tint.
    ''' </summary>
    Public RegistrationColor As CmykColor = New CmykColor(1.0F, 1.0F, 1.0F, 1.0F)
    Public SpotInk As SpotColorInk = New SpotColorInk(My.Resources.LocalizedStrings.txtBiala, RegistrationColor)
    Public DefaultSpotColor As SpotColor = New SpotColor(1.0F, SpotInk)
    Public IsCmykColor As Boolean
    Public ExportOptions As String = ExportSettings.OptionsBuilder.Create(True, True, False, True)
    Public DefaultPageCount As Integer
    Public DisplayFormat As String

    'Zmienne wykorzytywane do DynamicPageElements
    Public MillimetersPerPoint As Single = 0.35278F
    ''' <summary>
    ''' The two factors are reciprocals, from 72 points and 25.4 mm per inch: 10 mm times
    ''' PointsPerMillimeter is about 28.35 points, and 28.35 times MillimetersPerPoint gives back
    ''' 10.0 mm. nst_ controls show millimetres while the settings store points.
    ''' </summary>
    Public PointsPerMillimeter As Single = 2.8346457F

    Public PdfProducer As String = My.Resources.LocalizedStrings.txtPrzegladarkaGrafiki
    ''' <summary>
    ''' Built once when the module loads, from resource text and the application version, and
    ''' written as the Creator of every saved PDF.
    ''' </summary>
    Public PdfCreator As String = My.Resources.LocalizedStrings.txtWersjaOnlyUp & My.Application.Info.Version.ToString & My.Resources.LocalizedStrings.txtSzkolnyNakladZoplaty
    Public OutputFileSuffix As String = ""
    Public NumberCulture As CultureInfo

    Public AppDataFolder As String = System.Windows.Forms.Application.UserAppDataPath
    ''' <summary>
    ''' One row of five slots, reused for every line read by LoadSpotColorsFromCsv. A line with a
    ''' sixth field indexes past it and throws IndexOutOfRangeException, so that line is dropped.
    ''' </summary>
    Public FieldBuffer(0, 4) As String
    Public DefaultRgbColor As RgbColor = New RgbColor(CByte(204), CByte(219), CByte(0))

#Region "Procedury Plikow Ustawien XML"

    ''' <summary>
    ''' Attached to GotFocus and MouseClick of every NumericUpDown. MouseClick passes
    ''' MouseEventArgs, which VB accepts for this EventArgs signature through relaxed delegate
    ''' conversion. The resource string is sent as keystrokes to whichever window has focus.
    ''' </summary>
    Public Sub SendKeysOnFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        System.Windows.Forms.SendKeys.Send(My.Resources.LocalizedStrings.txtFokusUwaga) 'losowa klawisz do ustawienia Focus na inna kontrolke niz comboBox
    End Sub 'UsunFocus

    ' Kolory spot sa wczytywane do obiektu ListaBox przez DataSource w formie kolekcji z obiektu Slownik
    Public Sub LoadSpotColorsFromCsv()
        ' Reads the spot colour file line by line and keeps lines with a name and four values from
        ' 0 to 100. It binds the result to Form_Kolor's list, then rewrites the file from that
        ' list, so rejected lines and the two reserved names are gone from the file afterwards.
        ' Example: "Gold,0,20,100,5" becomes key Gold with value "0 20 100 5".
        Dim CSpot As Integer = 0
        'Odczyt Definicji Kolorow ZasobyUzytkownika
        SpotColorDefinitions.Clear()
        ' The parser is created outside the per-line Try, so a missing file throws out of this
        ' method. SpotColorDefinitions is then left empty, and the bound list and the file are
        ' left untouched.
        Using FiPr As New Microsoft.VisualBasic.FileIO.TextFieldParser(AppDataFolder & My.Resources.LocalizedStrings.txtRUstawienia_ListaKolorowDodatkowych)
            FiPr.TextFieldType = FileIO.FieldType.Delimited
            FiPr.SetDelimiters(",")
            While Not FiPr.EndOfData
                Try
                    Dim Pole As String()
                    ' After a MalformedLineException the parser moves past the bad line, so the
                    ' loop goes on with the next one.
                    Pole = FiPr.ReadFields
                    Dim blad As Boolean = False
                    Dim Wartosc As String
                    Dim IDX As Integer = 0
                    For Each Wartosc In Pole
                        IDX += 1
                        FieldBuffer(0, IDX - 1) = Wartosc

                    Next
                    If FieldBuffer(0, 0) = "" Or FieldBuffer(0, 0) = Nothing Then blad = True
                    ' A line with fewer than five fields would take the rest from the previous line.
                    If Pole.Length < 5 Then blad = True
                    ' CInt on a non-numeric field throws InvalidCastException, which is caught
                    ' below as SystemException, so the line is dropped without a message. A
                    ' fractional value is rounded by CInt before the 0 to 100 checks.
                    If CInt(FieldBuffer(0, 1)) < 0 Then blad = True
                    If CInt(FieldBuffer(0, 2)) < 0 Then blad = True
                    If CInt(FieldBuffer(0, 3)) < 0 Then blad = True
                    If CInt(FieldBuffer(0, 4)) < 0 Then blad = True
                    If CInt(FieldBuffer(0, 1)) > 100 Then blad = True
                    If CInt(FieldBuffer(0, 2)) > 100 Then blad = True
                    If CInt(FieldBuffer(0, 3)) > 100 Then blad = True
                    If CInt(FieldBuffer(0, 4)) > 100 Then blad = True

                    If Not blad Then
                        ' A repeated name makes Add throw ArgumentException, which is caught as a
                        ' SystemException, so the first definition of a name wins.
                        ' The file's "C,M,Y,K" is kept as "C M Y K", which Form_Kolor splits on spaces.
                        SpotColorDefinitions.Add(FieldBuffer(0, 0), _
                                                    FieldBuffer(0, 1) & " " _
                                                    & FieldBuffer(0, 2) & " " _
                                                    & FieldBuffer(0, 3) & " " _
                                                    & FieldBuffer(0, 4))
                        CSpot += 1
                    End If
                Catch ex As SystemException
                Catch emsg As FileIO.MalformedLineException
                    ' Only malformed lines are reported to the user; every other per-line error
                    ' skips the line silently.
                    NaszMsgBox((My.Resources.LocalizedStrings.txtWiersz & ControlChars.Quote & emsg.Message & ControlChars.Quote & My.Resources.LocalizedStrings.txt_Wiersz_jest_bledny), My.Resources.LocalizedStrings.txtKomunikat, My.Resources.LocalizedStrings.txtOk, "", "", "i"c, False)
                End Try
            End While
        End Using 'FiPr

        ' Remove does nothing when the name is absent, so a file without these two entries passes
        ' through unchanged.
        SpotColorDefinitions.Remove(My.Resources.LocalizedStrings.txtBiala) '- Usuwanie z Definicji Kolorow Koloru "Biały"
        SpotColorDefinitions.Remove(My.Resources.LocalizedStrings.txtCzarna) '- Usuwanie z Definicji Kolorow Koloru "Czarny"
        ' The display member comes from a resource string and must name a property of the bound
        ' KeyValuePair items for the colour names to show.
        Form_Kolor.CBox_ListaSpot.DisplayMember = My.Resources.LocalizedStrings.txtNazwaKoloru
        ' SortedDictionary keeps the names in key order, and binding it makes each list item a
        ' KeyValuePair.
        ' A copy (.ToList) is bound, as Mono's BindingSource throws on an empty dictionary.
        Form_Kolor.CBox_ListaSpot.DataSource = New BindingSource(SpotColorDefinitions.ToList, Nothing)

        ' This rewrites the file from the list bound just above, so it has to come after the
        ' DataSource assignment.
        SaveSpotColorList()

    End Sub   ' - Procedura wczytuje definicje kolorow ze zewnetrznego pliku (Lista kolorow) do obiektu, i zapisuje ta definicje z powrotem do pliku

    ''' <summary>
    ''' Writes every item of Form_Kolor's list as one line of the file. A name containing a comma
    ''' turns into extra fields, and the loader then rejects that line.
    ''' </summary>
    Public Sub SaveSpotColorList()
        Dim ix As Integer = 0
        Try
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            ' A StreamWriter opened with only a path replaces the file's previous contents.
            Dim SW As IO.StreamWriter = New IO.StreamWriter(AppDataFolder & My.Resources.LocalizedStrings.txtRUstawienia_ListaKolorowDodatkowych)
            For ix = 0 To Form_Kolor.CBox_ListaSpot.Items.Count - 1
                ' Line breaks are stripped so each item stays on a single line of the file.
                ' Each item is written as "Name,C,M,Y,K", the format the loader reads.
                Dim dane As String = (Form_Kolor.CBox_ListaSpot.Items.Item(ix).Key & "," & Replace(Form_Kolor.CBox_ListaSpot.Items.Item(ix).Value, " ", ",")).ToString.Replace(vbLf, "").Replace(vbCr, "")
                SW.WriteLine(dane)
            Next ix
            SW.Close()
            System.Windows.Forms.Cursor.Current = Cursors.Default
        Catch ex As Exception
            ' Any failure while opening the file, reading a list item or writing ends here with a
            ' single warning.
            NaszMsgBox(My.Resources.LocalizedStrings.txtNie_mozna_zapisac_definicji_kolorow_dodatkowych, My.Resources.LocalizedStrings.txtKomunikat, My.Resources.LocalizedStrings.txtOk, "", "", "!"c, False)
        End Try
    End Sub 'Zapisz_Kolory_Spot

    ''' <summary>
    ''' Fills the shared DialogForm and shows it modally, returning its DialogResult as an Integer.
    ''' A button is hidden when its caption is empty. Ikona "i", "!" or "x" picks the picture; any
    ''' other character leaves whatever picture the previous call set.
    ''' </summary>
    Public Function NaszMsgBox(ByVal Wiadomosc_Z_Tresci As String, ByVal Tytul_Ze_Skrotu As String, ByVal Button_1 As String, ByVal Button_2 As String, ByVal Button_3 As String, ByVal Ikona As Char, ByVal Checkbox As Boolean) As Integer
        'Zeruj Checkbox Nepokazuj komuniakt
        DialogForm.ChB_NiePokazujKomunikatu.Checked = False

        ' Checkbox only controls visibility. The tick was cleared just above, so a caller can read
        ' this dialog's answer from ChB_NiePokazujKomunikatu after the call.
        If Checkbox = False Then
            DialogForm.ChB_NiePokazujKomunikatu.Visible = False
        Else
            DialogForm.ChB_NiePokazujKomunikatu.Visible = True
        End If

        DialogForm.Text = Tytul_Ze_Skrotu
        DialogForm.LabelX_komunikat.Text = Wiadomosc_Z_Tresci

        DialogForm.ButtonX1.Text = Button_1
        DialogForm.ButtonX2.Text = Button_2
        DialogForm.ButtonX3.Text = Button_3

        If DialogForm.ButtonX1.Text = "" Then DialogForm.ButtonX1.Visible = False Else DialogForm.ButtonX1.Visible = True
        If DialogForm.ButtonX2.Text = "" Then DialogForm.ButtonX2.Visible = False Else DialogForm.ButtonX2.Visible = True
        If DialogForm.ButtonX3.Text = "" Then DialogForm.ButtonX3.Visible = False Else DialogForm.ButtonX3.Visible = True

        If Ikona = "i" Then DialogForm.PictureBox1.Image = My.Resources.info64
        If Ikona = "!" Then DialogForm.PictureBox1.Image = My.Resources.Warning64
        If Ikona = "x" Then DialogForm.PictureBox1.Image = My.Resources.stop64

        ' ShowDialog blocks until the form closes. The same form object serves every call, so only
        ' the fields set in this method are reset between messages.
        DialogForm.ShowDialog()

        ' Callers compare this result with DialogResult.OK.
        Return DialogForm.DialogResult

    End Function 'NaszMsgBox


#End Region

#Region "Procedury Tworzenia Podgladu"

    ''' <summary>
    ''' Fills the document's metadata, PDF version and format from settings, then draws it to
    ''' NazwaPDF, returning True only when a Draw call succeeds. A document with no pages leaves the
    ''' result at Nothing, which is False for a Boolean, and touches no file.
    ''' </summary>
    Public Function SavePdfDocument(ByVal New_PDF As Document, ByVal NazwaPDF As String, ByVal OptymalizeOk As Boolean, ByVal AdobeReaderXX As Boolean) As Boolean

        SavePdfDocument = Nothing
        'Tworzenie pliku PDF tylko jesli Creator jest "cos" w tym
        If New_PDF.Pages.Count > 0 Then
            SavePdfDocument = False
            ' Set before the loop; each DeleteFileWithRetry call overwrites it.
            IsFileLocked = True

            ' The loop repeats only while DeleteFileWithRetry returns False and leaves
            ' IsFileLocked False, which happens when the user picks the first button after an
            ' IOException or an UnauthorizedAccessException. Any other outcome ends the loop, and
            ' IsFileLocked then decides at the write step whether the file is drawn.
            While Not DeleteFileWithRetry(NazwaPDF)
                If IsFileLocked Then Exit While
            End While

            'Ustawienia Optymalizacji pliku 
            New_PDF.Optimization = New DocumentOptimization(OptymalizeOk)

            ' Producer and Creator come from module fields. Author, Title, Subject and Keywords
            ' come from settings and fall back to the output file's name when the setting is
            ' empty.
            New_PDF.Producer = PdfProducer
            New_PDF.Creator = PdfCreator

            ' A missing settings node makes ReadStringSetting throw, and nothing in this method
            ' catches it.
            If ReadStringSetting(My.Resources.LocalizedStrings.txtAutor) <> "" Then
                New_PDF.Author = ReadStringSetting(My.Resources.LocalizedStrings.txtAutor)
            Else
                New_PDF.Author = System.IO.Path.GetFileName(NazwaPDF)
            End If
            If ReadStringSetting(My.Resources.LocalizedStrings.txttytulmaterialu) <> "" Then
                New_PDF.Title = ReadStringSetting(My.Resources.LocalizedStrings.txttytulmaterialu)
            Else
                New_PDF.Title = System.IO.Path.GetFileName(NazwaPDF)
            End If

            If ReadStringSetting(My.Resources.LocalizedStrings.txttemat) <> "" Then
                New_PDF.Subject = ReadStringSetting(My.Resources.LocalizedStrings.txttemat)
            Else
                New_PDF.Subject = System.IO.Path.GetFileName(NazwaPDF)
            End If

            If ReadStringSetting(My.Resources.LocalizedStrings.txtSlowa_kluczowe) <> "" Then
                New_PDF.Keywords = ReadStringSetting(My.Resources.LocalizedStrings.txtSlowa_kluczowe)
            Else
                New_PDF.Keywords = System.IO.Path.GetFileName(NazwaPDF)
            End If


            ' The stored setting is offset by 13 before the cast to the PdfVersion enum, so a
            ' stored 0 selects enum value 13.
            New_PDF.PdfVersion = CType(ReadIntSetting(My.Resources.LocalizedStrings.txtVersje) + 13, PdfVersion) 'Korekta sposobu zapisu w XML wersji PDF
            ' The format is X4_2010 only when the setting reads True; otherwise it is
            ' NotApplicable.
            If ReadBoolSetting(My.Resources.LocalizedStrings.txtPDFX4) = True Then
                New_PDF.PdfFormat = PdfFormat.X4_2010
            Else : New_PDF.PdfFormat = PdfFormat.NotApplicable
            End If
            ' Metadata is applied even when the target stayed locked; only drawing is skipped, and
            ' the result stays False.
            If Not IsFileLocked Then
                If OptymalizeOk Then
                    Try
                        ' If optimized drawing throws, the document is drawn once more without
                        ' optimization before any error is shown.
                        New_PDF.Draw(NazwaPDF)
                        SavePdfDocument = True
                    Catch ex As Exception
                        'proba zapisu bez optymalizacji
                        OptymalizeOk = False
                        New_PDF.Optimization = New DocumentOptimization(OptymalizeOk)
                        Try
                            New_PDF.Draw(NazwaPDF)
                            SavePdfDocument = True
                        Catch ex3 As Exception
                            'zwróci blad i nie zapisze pliku
                            NaszMsgBox(My.Resources.LocalizedStrings.txtNie_mozna_poprawnie_zapisac_pliku & ControlChars.Quote & NazwaPDF & ControlChars.Quote & vbLf & ex3.Message, My.Resources.LocalizedStrings.txtKomunikat, My.Resources.LocalizedStrings.txtOk, "", "", "!"c, False)
                            SavePdfDocument = False
                        End Try
                    End Try
                Else
                    Try
                        New_PDF.Draw(NazwaPDF)
                        SavePdfDocument = True
                    Catch ex As Exception
                        NaszMsgBox(My.Resources.LocalizedStrings.txtNie_mozna_poprawnie_zapisac_pliku & ControlChars.Quote & NazwaPDF & ControlChars.Quote & vbLf & ex.Message, My.Resources.LocalizedStrings.txtKomunikat, My.Resources.LocalizedStrings.txtOk, "", "", "!"c, False)
                        SavePdfDocument = False
                    End Try
                End If
            End If
        End If

    End Function 'Kompiluj_Dane_Do_Formatu_PDF

    ''' <summary>
    ''' Adds preview marks for a page to MarkerForm.TransGroup. It draws five pairs of
    ''' corner-to-corner diagonals 5 points in from the edges, each line with freshly random CMYK
    ''' channels from Rnd in the range 0 to 1. It then adds BackgroundArea as a centred square.
    ''' </summary>
    Public Sub DrawPagePreviewDecorations(ByVal MojaStrona As Page)

        'Narysowanie zaznaczenia
        Dim koloRAMKI As CmykColor = Nothing
        ' All five passes use the same coordinates, so later lines are painted over earlier ones.
        For i As Integer = 1 To 5
            'Ramki z lini.
            koloRAMKI = New CmykColor(CType(Rnd(), Single), CType(Rnd(), Single), CType(Rnd(), Single), CType(Rnd(), Single))
            Dim koloRAMKI_BIS As CmykColor = New CmykColor(CType(Rnd(), Single), CType(Rnd(), Single), CType(Rnd(), Single), CType(Rnd(), Single))
            CType(MarkerForm.TransGroup, Group).Add(New Line(5, 5, MojaStrona.Dimensions.Width - 5.0F, MojaStrona.Dimensions.Height - 5.0F, 1, koloRAMKI, LineStyle.Solid))
            CType(MarkerForm.TransGroup, Group).Add(New Line(MojaStrona.Dimensions.Width - 5.0F, 5, 5, MojaStrona.Dimensions.Height - 5.0F, 1, koloRAMKI_BIS, LineStyle.Solid))
        Next

        ' BackgroundArea is resized and moved in place, so each call replaces its previous size
        ' and position. Example: a 595 x 842 page takes the second branch, giving a 595 x 595
        ' square at X 0 and Y (842 - 595) / 2 = 123.5.
        If Not BackgroundArea Is Nothing Then

            ' The two tests are complementary, so exactly one applies and the square's side is the
            ' page's shorter dimension.
            If MojaStrona.Dimensions.Width > MojaStrona.Dimensions.Height Then
                BackgroundArea.Width = MojaStrona.Dimensions.Height
                BackgroundArea.Height = MojaStrona.Dimensions.Height
            End If
            If MojaStrona.Dimensions.Width <= MojaStrona.Dimensions.Height Then
                BackgroundArea.Width = MojaStrona.Dimensions.Width
                BackgroundArea.Height = MojaStrona.Dimensions.Width
            End If
            BackgroundArea.Angle = 0.0F
            BackgroundArea.X = (MojaStrona.Dimensions.Width - BackgroundArea.Width) / 2.0F
            BackgroundArea.Y = (MojaStrona.Dimensions.Height - BackgroundArea.Height) / 2.0F
            CType(MarkerForm.TransGroup, Group).Add(BackgroundArea)
        End If
    End Sub

    Public Function ShortenMiddle(ByVal s As String, ByVal max As Integer) As String
        If Len(s) > max Then
            ' The two ends and the separator together take max characters: max 10 gives 4 + 1 + 5.
            ' Chr(133) is mapped through the system ANSI code page.
            Dim p1 As String = Left(s, (max - 1) \ 2)
            ' p2 takes the remainder, so odd and even max both total max characters: max 9 gives 4
            ' + 1 + 4.
            Dim p2 As String = Right(s, max - 1 - (max - 1) \ 2)
            Return p1 & Chr(133) & p2
        Else
            Return s
        End If
    End Function

    ''' <summary>
    ''' Deletes the file if it exists and reports through both its result and IsFileLocked. It gives
    ''' True and False after success or after any exception type not matched below. It gives False
    ''' and False when the user asks to retry, and True and True when the user gives up.
    ''' </summary>
    Public Function DeleteFileWithRetry(ByVal sciezkaPliku As String) As Boolean

        DeleteFileWithRetry = True
        IsFileLocked = False

        Dim plik As IO.FileInfo = New IO.FileInfo(sciezkaPliku)
        Try
            ' The FileInfo is built before the Try, so a path its constructor rejects throws out
            ' of this function instead of reaching the handlers.
            If System.IO.File.Exists(sciezkaPliku) Then plik.Delete()
            IsFileLocked = False
            DeleteFileWithRetry = True
        Catch ex As Exception
            ' GetType.Name must match exactly, so a derived exception such as
            ' DirectoryNotFoundException falls through. In that case the function returns True and
            ' IsFileLocked stays False.
            If ex.GetType.Name = "IOException" Then
                ' A result of DialogResult.OK asks for a retry: False with IsFileLocked False
                ' keeps the caller looping. Any other result returns True with IsFileLocked True,
                ' so the caller stops and writes nothing.
                If NaszMsgBox(My.Resources.LocalizedStrings.txtNie_mozna_utworzyc_pliku & vbCrLf & sciezkaPliku & vbCrLf & My.Resources.LocalizedStrings.txtPlik_zajety_inna_aplikacja & vbCrLf & My.Resources.LocalizedStrings.txtZwolnij_plik_iponow, My.Resources.LocalizedStrings.txtKomunikat, My.Resources.LocalizedStrings.txtPonow, My.Resources.LocalizedStrings.txtAnuluj, "", "!"c, False) = DialogResult.OK Then
                    DeleteFileWithRetry = False
                    IsFileLocked = False
                Else
                    DeleteFileWithRetry = True
                    IsFileLocked = True
                End If
            End If
            If ex.GetType.Name = "UnauthorizedAccessException" Then
                ' As above: retry keeps the caller looping, any other answer stops it and nothing
                ' is written.
                If NaszMsgBox(My.Resources.LocalizedStrings.txtNie_mozna_uzyskac_dostepu & vbCrLf & sciezkaPliku & vbCrLf & My.Resources.LocalizedStrings.txtPrawdopodobnie_only_read, My.Resources.LocalizedStrings.txtKomunikat, My.Resources.LocalizedStrings.txtPonow, My.Resources.LocalizedStrings.txtAnuluj, "", "!"c, False) = DialogResult.OK Then
                    DeleteFileWithRetry = False
                    IsFileLocked = False
                Else
                    DeleteFileWithRetry = True
                    IsFileLocked = True
                End If
            End If
        End Try

    End Function

#End Region

#Region "Potrzebne Procedury okreslania wartosci Xml"

    ''' <summary>
    ''' Commas are turned into points before parsing with the invariant culture, so "12,5" and
    ''' "12.5" both read as 12.5. This lets text written by OnScaleValueChanged under a
    ''' comma-decimal culture parse back.
    ''' </summary>
    Public Function ReadFloatSetting(ByVal var As String) As Single
        Return Single.Parse(SettingsDocument.SelectSingleNode(My.Resources.LocalizedStrings.txtDocPg & var).InnerText.Replace(Chr(44), Chr(46)), CultureInfo.InvariantCulture)
    End Function
    ''' <summary>
    ''' CInt converts with the current culture, and text that is not numeric throws
    ''' InvalidCastException.
    ''' </summary>
    Public Function ReadIntSetting(ByVal var As String) As Integer
        Return CInt(SettingsDocument.SelectSingleNode(My.Resources.LocalizedStrings.txtDocPg & var).InnerText)
    End Function
    ''' <summary>
    ''' When no node matches the prefix plus key, SelectSingleNode returns Nothing, and reading
    ''' InnerText then throws NullReferenceException.
    ''' </summary>
    Public Function ReadStringSetting(ByVal var As String) As String
        Return SettingsDocument.SelectSingleNode(My.Resources.LocalizedStrings.txtDocPg & var).InnerText
    End Function
    ''' <summary>
    ''' CBool accepts "True" and "False" as written by OnCheckStateChanged, and also numeric text,
    ''' where zero is False.
    ''' </summary>
    Public Function ReadBoolSetting(ByVal var As String) As Boolean
        Return CBool(SettingsDocument.SelectSingleNode(My.Resources.LocalizedStrings.txtDocPg & var).InnerText)
    End Function
    Public Function GetText_Path(ByVal var As String) As String
        ' Panel captions come from the language file (Language_XML), not from the settings.
        Return Language_XML.LanguageNode().SelectSingleNode(var).InnerText
    End Function

#End Region

#Region "Obsluga Eventow po Wlaczeniu z XML"

    ''' <summary>
    ''' Walks the control tree depth first, handling each child's descendants before the child
    ''' itself. It attaches handlers chosen by exact full type name and a name prefix, so subclasses
    ''' of these controls are not matched. Every call adds handlers again, so calling it twice on
    ''' the same tree makes each handler run twice per event.
    ''' </summary>
    Public Sub AttachControlHandlers(ByVal c As System.Windows.Forms.Control)

        'Rekurencyjne przebiegniecie wszystkich kontrolek Dynamicznie utworzonych 
        If c.HasChildren Then
            For Each child As Control In c.Controls

                AttachControlHandlers(child)

                Select Case child.GetType.ToString

                    Case Is = "System.Windows.Forms.NumericUpDown"
                        Dim WNUD As NumericUpDown = CType(child, System.Windows.Forms.NumericUpDown)
                        AddHandler WNUD.GotFocus, New System.EventHandler(AddressOf SendKeysOnFocus)
                        'Dodanie EVENT-u mouse click
                        AddHandler WNUD.MouseClick, New System.Windows.Forms.MouseEventHandler(AddressOf SendKeysOnFocus)
                        ' nst_ controls show millimetres and store points; nit_ controls store
                        ' their value unchanged.
                        If Left(child.Name, 4) = "nst_" Then '-- Edytory numeryczne Mierzone
                            AddHandler WNUD.ValueChanged, New System.EventHandler(AddressOf OnScaleValueChanged)
                        End If

                        If Left(child.Name, 4) = "nit_" Then '-- Edytory numeryczne nie-mierzone
                            AddHandler WNUD.ValueChanged, New System.EventHandler(AddressOf OnNumericValueChanged)
                        End If
                        ' Attached to every NumericUpDown regardless of prefix, so none of them
                        ' change value on the mouse wheel.
                        AddHandler WNUD.MouseWheel, New System.Windows.Forms.MouseEventHandler(AddressOf SuppressMouseWheel)

                    Case Is = "System.Windows.Forms.RadioButton"
                        Dim WRB As RadioButton = CType(child, System.Windows.Forms.RadioButton)
                        If Left(child.Name, 4) = "rbt_" Or Left(child.Name, 4) = "rbf_" Then
                            AddHandler WRB.CheckedChanged, New System.EventHandler(AddressOf OnRadioChecked)
                        End If

                    ' Syncfusion's RadioButtonAdv raises CheckChanged instead of CheckedChanged
                    ' and shares OnRadioChecked with the WinForms radio button. The same prefixes
                    ' apply.
                    Case Is = "Syncfusion.Windows.Forms.Tools.RadioButtonAdv"
                        Dim WRB As Syncfusion.Windows.Forms.Tools.RadioButtonAdv = CType(child, Syncfusion.Windows.Forms.Tools.RadioButtonAdv)
                        WRB.BackColor = System.Drawing.Color.Transparent
                        If Left(child.Name, 4) = "rbt_" Or Left(child.Name, 4) = "rbf_" Then
                            AddHandler WRB.CheckChanged, New System.EventHandler(AddressOf OnRadioChecked)
                        End If

                    Case Is = "System.Windows.Forms.CheckBox"
                        Dim WCB As CheckBox = CType(child, System.Windows.Forms.CheckBox)
                        If Left(child.Name, 4) = "cbt_" Or Left(child.Name, 4) = "cbf_" Then
                            AddHandler WCB.CheckedChanged, New System.EventHandler(AddressOf OnCheckStateChanged)
                        End If

                    Case Is = "Syncfusion.Windows.Forms.Tools.CheckBoxAdv"
                        Dim WCB As Syncfusion.Windows.Forms.Tools.CheckBoxAdv = CType(child, Syncfusion.Windows.Forms.Tools.CheckBoxAdv)
                        WCB.BackColor = System.Drawing.Color.Transparent
                        If Left(child.Name, 4) = "cbt_" Or Left(child.Name, 4) = "cbf_" Then
                            AddHandler WCB.CheckStateChanged, New System.EventHandler(AddressOf OnCheckStateChanged)
                        End If

                    Case Is = "System.Windows.Forms.ComboBox"
                        Dim wCo As ComboBox = CType(child, System.Windows.Forms.ComboBox)
                        If Left(child.Name, 4) = "cmt_" Or Left(child.Name, 4) = "cmf_" Then
                            AddHandler wCo.SelectedIndexChanged, New System.EventHandler(AddressOf OnSelectedIndexChanged)
                        End If

                    Case Is = "System.Windows.Forms.Button"
                        Dim WBu As Button = CType(child, System.Windows.Forms.Button)
                        If Left(child.Name, 4) = "bkt_" Or Left(child.Name, 4) = "bkf_" Then
                            AddHandler WBu.Click, New System.EventHandler(AddressOf OnColorButtonClick)
                        End If

                    Case Is = "System.Windows.Forms.TextBox"
                        Dim wTe As TextBox = CType(child, System.Windows.Forms.TextBox)
                        ' Only three characters are compared here, so any name starting tbt or tbf
                        ' is written back on Leave, while LoadControlValues requires the
                        ' underscore.
                        If Left(child.Name, 3) = "tbt" Or Left(child.Name, 3) = "tbf" Then
                            AddHandler wTe.Leave, New System.EventHandler(AddressOf WprowadzanieDanych_Leave)
                        End If
                End Select
            Next
        End If

    End Sub

    ''' <summary>
    ''' The handlers take sender as Object and read Name and Value late bound. The value, rounded to
    ''' one decimal, is converted to points before storing, so 10.0 mm stores about 28.35. CStr
    ''' formats with the current culture, so the stored text may use a comma, which ReadFloatSetting
    ''' accepts.
    ''' </summary>
    Public Sub OnScaleValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If IsInitializing = False Then
            SettingsDocument.SelectSingleNode(My.Resources.LocalizedStrings.txtDocPg & sender.Name).InnerText = CStr(Math.Round(sender.Value, 1) * PointsPerMillimeter).ToString(CultureInfo.InvariantCulture)
            ' Scaling is recomputed for CurrentPage on every change. The preview is redrawn only
            ' when the third character of the name equals a resource string; the other handlers
            ' use the same test.
            MarkerForm.Oblicz_Skalowanie(CurrentPage)
            If Mid(sender.Name, 3, 1) = My.Resources.LocalizedStrings.txtPodgladud Then MarkerForm.Narysuj_podglad()
        End If
    End Sub

    ''' <summary>
    ''' Stores Value as text converted with the current culture; LoadControlValues reads it back
    ''' with CInt.
    ''' </summary>
    Public Sub OnNumericValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If IsInitializing = False Then
            SettingsDocument.SelectSingleNode(My.Resources.LocalizedStrings.txtDocPg & sender.Name).InnerText = sender.Value
            MarkerForm.Oblicz_Skalowanie(CurrentPage)
            If Mid(sender.Name, 3, 1) = My.Resources.LocalizedStrings.txtPodgladud Then MarkerForm.Narysuj_podglad()
        End If
    End Sub

    Public Sub OnRadioChecked(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If IsInitializing = False AndAlso sender.Checked = True Then
            ' The last three characters of a radio button's name carry its value and the rest
            ' after the prefix is the XML key, so "rbt_Pos002" writes 2 to node "Pos". Only the
            ' button being checked writes, so the one being cleared does not overwrite it.
            Dim klucz As String = Mid(sender.Name, 5, sender.Name.Length - 7)
            SettingsDocument.SelectSingleNode(My.Resources.LocalizedStrings.txtDocPg & klucz).InnerText = Val(Right(sender.Name, 3))
            MarkerForm.Oblicz_Skalowanie(CurrentPage)
            If Mid(sender.Name, 3, 1) = My.Resources.LocalizedStrings.txtPodgladud Then MarkerForm.Narysuj_podglad()
        End If
    End Sub

    ''' <summary>
    ''' Checked is stored as "True" or "False". Unlike the numeric and radio handlers, no rescaling
    ''' follows.
    ''' </summary>
    Public Sub OnCheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If IsInitializing = False Then
            SettingsDocument.SelectSingleNode(My.Resources.LocalizedStrings.txtDocPg & sender.Name).InnerText = sender.Checked
            If Mid(sender.Name, 3, 1) = My.Resources.LocalizedStrings.txtPodgladud Then MarkerForm.Narysuj_podglad()
        End If
    End Sub

    Public Sub OnSelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If IsInitializing = False Then
            ' The index is stored, as LoadControlValues and the drawing code read it back.
            SettingsDocument.SelectSingleNode(My.Resources.LocalizedStrings.txtDocPg & sender.Name).InnerText = sender.SelectedIndex
            If Mid(sender.Name, 3, 1) = My.Resources.LocalizedStrings.txtPodgladud Then MarkerForm.Narysuj_podglad()
        End If
    End Sub
    ''' <summary>
    ''' Writes on Leave rather than on every keystroke, so typed text reaches the settings only once
    ''' focus moves elsewhere.
    ''' </summary>
    Private Sub WprowadzanieDanych_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If IsInitializing = False Then

            SettingsDocument.SelectSingleNode(My.Resources.LocalizedStrings.txtDocPg & sender.Name).InnerText = sender.Text

            If Mid(sender.Name, 3, 1) = My.Resources.LocalizedStrings.txtPodgladud Then MarkerForm.Narysuj_podglad()
        End If

    End Sub
    ''' <summary>
    ''' DefiniujKolor receives the slot's current colour, the settings document, the name and the
    ''' button, and its result replaces that slot.
    ''' </summary>
    Public Sub OnColorButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If IsInitializing = False Then
            ' Characters 5 and 6 of the name give the colour slot, so "bkt_03" selects
            ' TabColors(3). Val yields 0 when they are not digits.
            Dim iKolor As Integer = Val(Mid(sender.Name, 5, 2))

            MarkerForm.TabColors(iKolor) = MarkerForm.DefiniujKolor(MarkerForm.TabColors(iKolor), SettingsDocument, sender.Name, sender)

            If Mid(sender.Name, 3, 1) = My.Resources.LocalizedStrings.txtPodgladud Then MarkerForm.Narysuj_podglad()
        End If
    End Sub

#End Region

#Region "Procedury Skladowe ok. XML"


    ''' <summary>
    ''' Copies stored settings into the controls, matched by the same type names and prefixes as
    ''' AttachControlHandlers, children first. It must run with IsInitializing True, or each
    ''' assignment fires its handler and writes straight back to the XML.
    ''' </summary>
    Public Sub LoadControlValues(ByVal c As System.Windows.Forms.Control)
        'Rekurencyjne przebiegniecie wszystkich kontrolek Dynamicznie utworzonych 
        If c.HasChildren Then
            For Each child As Control In c.Controls
                LoadControlValues(child)

                Select Case child.GetType.ToString
                    Case Is = "System.Windows.Forms.NumericUpDown"
                        Dim WNUD As NumericUpDown = CType(child, System.Windows.Forms.NumericUpDown)
                        ' Stored points become millimetres rounded to one decimal, so 28.35 gives
                        ' 10.0. A Value outside the control's Minimum to Maximum range throws
                        ' ArgumentOutOfRangeException.
                        If Left(child.Name, 4) = "nst_" Then WNUD.Value = CDec(Math.Round(ReadFloatSetting(child.Name) * MillimetersPerPoint, 1))
                        If Left(child.Name, 4) = "nit_" Then WNUD.Value = ReadIntSetting(child.Name)
                        Continue For

                    Case Is = "System.Windows.Forms.CheckBox"
                        Dim wCB As CheckBox = CType(child, System.Windows.Forms.CheckBox)
                        If Left(child.Name, 4) = "cbt_" Or Left(child.Name, 4) = "cbf_" Then wCB.Checked = ReadBoolSetting(child.Name)
                        Continue For
                    Case Is = "System.Windows.Forms.TextBox"
                        Dim WTC As TextBox = CType(child, System.Windows.Forms.TextBox)
                        If Left(child.Name, 4) = "tbt_" Or Left(child.Name, 4) = "tbf_" Then WTC.Text = ReadStringSetting(child.Name)
                        Continue For
                    Case Is = "Syncfusion.Windows.Forms.Tools.CheckBoxAdv"
                        Dim wCB As Syncfusion.Windows.Forms.Tools.CheckBoxAdv = CType(child, Syncfusion.Windows.Forms.Tools.CheckBoxAdv)
                        If Left(child.Name, 4) = "cbt_" Or Left(child.Name, 4) = "cbf_" Then wCB.Checked = ReadBoolSetting(child.Name)
                        Continue For
                    Case Is = "System.Windows.Forms.ComboBox"
                        Dim wCB As ComboBox = CType(child, System.Windows.Forms.ComboBox)
                        ' A stored index outside the item list throws, while -1 clears the
                        ' selection.
                        If Left(child.Name, 4) = "cmt_" Or Left(child.Name, 4) = "cmf_" Then wCB.SelectedIndex = ReadIntSetting(child.Name)
                        Continue For

                    Case Is = "System.Windows.Forms.Button"
                        Dim WBu As Button = CType(child, System.Windows.Forms.Button)
                        If Left(child.Name, 4) = "bkt_" Or Left(child.Name, 4) = "bkf_" Then
                            ' The same slot rule as OnColorButtonClick: characters 5 and 6 of the
                            ' name give the TabColors index.
                            Dim x As Integer = CInt(Val(Mid(WBu.Name, 5, 2)))
                            MarkerForm.TabColors(x) = MarkerForm.UtworzKolorZNode(SettingsDocument, WBu.Name, WBu)
                        End If
                        Continue For
                End Select

            Next
        End If
    End Sub  '------- Przeszukiwanie wenetrznosci kontrolek czesc II do ustawiania watosci 

    ''' <summary>
    ''' Attached only to NumericUpDown MouseWheel, where WinForms passes HandledMouseEventArgs.
    ''' Setting Handled to True stops the control from stepping its value.
    ''' </summary>
    Public Sub SuppressMouseWheel(ByVal sender As Object, ByVal e As MouseEventArgs)
        CType(e, HandledMouseEventArgs).Handled = True
    End Sub

#End Region

End Module
End Namespace
