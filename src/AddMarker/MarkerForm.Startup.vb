' Prepares the main window when the form loads, behind a splash screen whose progress bar moves in
' steps of 5 between stages. It registers the PDF library licenses and makes sure the
' application-data folders exist. It runs the file installer, loads two XML documents and adds any
' missing settings nodes with defaults. It then loads the stamp pages, spot colors and saved
' control values, and decides from the license state whether a marker PDF is required. Finally, if
' a default PDF sits in the startup folder, it opens it, sizes the preview and draws it.
' SpotColorManager holds the shared state set here: IsInitializing, IsBusy, CurrentDocument,
' CurrentPage and the stamp areas.
Imports System.IO
Imports System.Xml
Imports System.Math
Imports ceTe.DynamicPDF
Imports ceTe.DynamicPDF.Merger

Namespace AddMarker
Partial Public Class MarkerForm
    Inherits System.Windows.Forms.Form

    'COMPONENTS

    '-----   F r a m e w o r k   -----

    '------------------------------------------------------
    '-- jesli to FALSE to ustawiamy CIAGLY PODGLAD = dla DOM i inne
    '-- jesli to TRUE  wowczas  jest WYBOR trybu
    '------------------------------------------------------

    '------------------------------------------------------
    '-- Kolory dla siatki okna
    '------------------------------------------------------


    Private Sub InitializeWorkspace(sender As Object, e As EventArgs) Handles Me.Load
        ' The form stays hidden while it loads so only the splash is visible; the bar is zeroed
        ' both before and after Show, so it starts from 0 whatever value it held.
        Hide()
        SplashScreen1.ProgressBarAdv1.Value = 0
        SplashScreen1.Show()
        SplashScreen1.ProgressBarAdv1.Value = 0

        '--------------------------------------------------------------------------------------
        '-- LICENCJA DLA KOMPONENTÓW FIRMY DYNAMICPDF
        '--------------------------------------------------------------------------------------
        ceTe.DynamicPDF.Document.AddLicense(StringResources.StringTable.GetString(19916))
        '--------------------------------------------------------------------------------------
        ceTe.DynamicPDF.Viewer.PdfViewer.AddLicense(StringResources.StringTable.GetString(20120))
        '-----------------------------------------------------------------------------
        '-----------------------------------------------------------------------------


        SpotColorManager.PdfCreator = StringResources.StringTable.GetString(20324) & My.Application.Info.Version.ToString & StringResources.StringTable.GetString(20370)
        ' Both PDF metadata fields get the same text: a resource string, the running assembly
        ' version, and a second resource string.
        SpotColorManager.PdfProducer = SpotColorManager.PdfCreator

        '-- pobranie sciezki dla pliku KONFIGURACYJNEGO
        SpotColorManager.AppDataFolder = System.IO.Path.Combine(System.Environment.GetFolderPath(System.Environment.SpecialFolder.LocalApplicationData), StringResources.StringTable.GetString(20376))

        '-- Sprawdzam czy istnieje folder a jesli NIE to go TWORZE
        If System.IO.Directory.Exists(SpotColorManager.AppDataFolder) = False Then
            ' The settings and counter files below are opened with FileMode.Open, which throws if
            ' a file is absent; creating the folder does not create those files.
            System.IO.Directory.CreateDirectory(SpotColorManager.AppDataFolder)
        End If

        ' The subfolder path is joined by plain concatenation rather than Path.Combine, so the
        ' resource text supplies any separator.
        If System.IO.Directory.Exists(SpotColorManager.AppDataFolder & StringResources.StringTable.GetString(20412)) = False Then
            System.IO.Directory.CreateDirectory(SpotColorManager.AppDataFolder & StringResources.StringTable.GetString(20412))
        End If

        ' Counting the fixed 5-point steps, the total is 75 when no default PDF exists and 110
        ' when one is opened; the close step assigns 100 directly in both cases.
        SplashScreen1.ProgressBarAdv1.Value = SplashScreen1.ProgressBarAdv1.Value + 5

        ' The work folder is prepared before extraction, and both run before the template area is
        ' built from a file in the startup folder.
        Call AppPaths.FileInstaller.PrepareWorkFolder()

        SplashScreen1.ProgressBarAdv1.Value = SplashScreen1.ProgressBarAdv1.Value + 5

        Call AppPaths.FileInstaller.ExtractAndInstall()

        '--------------------------------------------------------------
        '-- inicjalizacja FORMATKI / DOKUMENTU zgodnie z wzorcem
        '--------------------------------------------------------------
        ImportedArea = New ImportedPageArea(System.Windows.Forms.Application.StartupPath & StringResources.StringTable.GetString(20434), 1, 0F, 0F)

        SplashScreen1.ProgressBarAdv1.Value = SplashScreen1.ProgressBarAdv1.Value + 5

        ' This stays True while handlers are attached and control values are restored; it is
        ' cleared only after the work mode has been read.
        SpotColorManager.IsInitializing = True

        ' This becomes True only in the branch that opens the default PDF, after its page and
        ' window title are ready.
        _hasFileLoaded = False

        '-- poniewaz korzystamy z bazy (pliku xml) przechowujacej infromacje ile klinetn zarejestrowało wydrukow
        'w tym celu odczytuje plik i aktualizuje kolejny numer wydruku wynikami

        Using fsXml As New System.IO.FileStream(SpotColorManager.AppDataFolder & StringResources.StringTable.GetString(12010), IO.FileMode.Open, IO.FileAccess.Read)
            ' This document has to load first: the text of its counter node forms part of the
            ' settings file path below. The same text, parsed with CInt and increased by one,
            ' labels the save button, so a counter of 41 shows 42.
            SpotColorManager.Xml_Dokumenty.Load(fsXml)
        End Using

        '------------------------------------
        '-- Pobieram liczbę ile wykonano wydrukow
        '------------------------------------
        Using fsXml_for_prints_count As New System.IO.FileStream(SpotColorManager.AppDataFolder & StringResources.StringTable.GetString(11948) & SpotColorManager.Xml_Dokumenty.SelectSingleNode(StringResources.StringTable.GetString(11708)).InnerText & StringResources.StringTable.GetString(11978), IO.FileMode.Open, IO.FileAccess.Read)
            ' The settings path is AppDataFolder, a resource piece, the counter text and a second
            ' resource piece. For example, with a counter of 7 the file name contains "7" between
            ' the two pieces.
            SpotColorManager.SettingsDocument.Load(fsXml_for_prints_count)
        End Using

        '-- czy jest węzeł "Fragmentation" to jeśli NIE/NULL/NOTHING to go TWORZĘ
        '-- aktualizacja VERSION 1.0.5.11
        '-- Typ 02 wydruku
        If SpotColorManager.SettingsDocument.SelectSingleNode(StringResources.StringTable.GetString(12130)) Is Nothing Then
            ' Each missing node is created under the parent picked by one XPath and then found
            ' again by a second XPath to set its text. That second XPath must match the new
            ' element; otherwise SelectSingleNode returns Nothing and the InnerText assignment
            ' throws a NullReferenceException.
            Dim nowyWezel As XmlNode = SpotColorManager.SettingsDocument.CreateElement(StringResources.StringTable.GetString(12178))
            SpotColorManager.SettingsDocument.SelectSingleNode(StringResources.StringTable.GetString(12222)).AppendChild(nowyWezel)
            ' Assigning the Boolean False to the string property stores the text "False" through
            ' VB's implicit conversion. The additions change only the in-memory document; this
            ' method does not save it.
            SpotColorManager.SettingsDocument.SelectSingleNode(StringResources.StringTable.GetString(12130)).InnerText = False
        End If

        '-- czy jest węzeł "CharacterSpacing" to jeśli NIE/NULL/NOTHING to go TWORZĘ
        '-- aktualizacja VERSION 1.0.5.11
        '-- Typ 02 wydruku
        If SpotColorManager.SettingsDocument.SelectSingleNode(StringResources.StringTable.GetString(12250)) Is Nothing Then
            Dim nowyWezel As XmlNode = SpotColorManager.SettingsDocument.CreateElement(StringResources.StringTable.GetString(12298))
            SpotColorManager.SettingsDocument.SelectSingleNode(StringResources.StringTable.GetString(12222)).AppendChild(nowyWezel)
            ' Same pattern as the node above, but the default text comes from a resource string
            ' rather than a Boolean.
            SpotColorManager.SettingsDocument.SelectSingleNode(StringResources.StringTable.GetString(12250)).InnerText = StringResources.StringTable.GetString(12342)
        End If

        '-- czy jest węzeł "WordSpacing" to jeśli NIE/NULL/NOTHING to go TWORZĘ
        '-- aktualizacja VERSION 1.0.5.11
        '-- Typ 02 wydruku
        If SpotColorManager.SettingsDocument.SelectSingleNode(StringResources.StringTable.GetString(12362)) Is Nothing Then
            Dim nowyWezel As XmlNode = SpotColorManager.SettingsDocument.CreateElement(StringResources.StringTable.GetString(12408))
            SpotColorManager.SettingsDocument.SelectSingleNode(StringResources.StringTable.GetString(12222)).AppendChild(nowyWezel)
            ' Uses the same default resource text as the previous node and the same parent.
            SpotColorManager.SettingsDocument.SelectSingleNode(StringResources.StringTable.GetString(12362)).InnerText = StringResources.StringTable.GetString(12342)
        End If

        '-- czy jest węzeł to jeśli NIE/NULL/NOTHING to go TWORZĘ
        '-- aktualizacja VERSION 1.0.5.11
        '-- Typ 02 wydruku
        '-- 1) Enable auto sizing for text fields
        If SpotColorManager.SettingsDocument.SelectSingleNode(StringResources.StringTable.GetString(12450)) Is Nothing Then
            Dim nowyWezel As XmlNode = SpotColorManager.SettingsDocument.CreateElement(StringResources.StringTable.GetString(12490))
            SpotColorManager.SettingsDocument.SelectSingleNode(StringResources.StringTable.GetString(12222)).AppendChild(nowyWezel)
            ' Stored as the text "False", like the first added node.
            SpotColorManager.SettingsDocument.SelectSingleNode(StringResources.StringTable.GetString(12450)).InnerText = False
        End If

        '-----------------------------
        '-- Wyświetlamy wartość na przycisku SAVE
        '-----------------------------
        ButtonSave.Text = StringResources.StringTable.GetString(12048) & CInt(SpotColorManager.Xml_Dokumenty.SelectSingleNode(StringResources.StringTable.GetString(11708)).InnerText) + 1 & StringResources.StringTable.GetString(12106)

        SplashScreen1.ProgressBarAdv1.Value = SplashScreen1.ProgressBarAdv1.Value + 5

        ' Only the first two slots of TabColorsText are filled here.
        TabColorsText(0) = StringResources.StringTable.GetString(20452)
        TabColorsText(1) = StringResources.StringTable.GetString(20482)

        ' Handlers are attached while IsInitializing is True and after both XML documents are
        ' loaded.
        Call SpotColorManager.AttachControlHandlers(Me)

        '-- Ladowanie ImportedPageArea podgladu siatki
        For idx = 0 To 3
            ' The loop reads pages 1 to 4 (idx + 1, because page numbers start at 1) from one file
            ' and checks that the file exists on every pass. If the file is missing, no StampAreas
            ' entry is assigned here.
            If IO.File.Exists(System.Windows.Forms.Application.StartupPath & StringResources.StringTable.GetString(20528)) Then
                SpotColorManager.StampAreas(idx) = New ceTe.DynamicPDF.Merger.ImportedPageArea(System.Windows.Forms.Application.StartupPath & StringResources.StringTable.GetString(20528), idx + 1, 0, 0, 1)
            End If
        Next

        SplashScreen1.ProgressBarAdv1.Value = SplashScreen1.ProgressBarAdv1.Value + 5


        '-- OKNO SIATKI NA CO KLIKNELISMY
        TabControlAdv1.TextAlignment = StringAlignment.Center
        TabControlAdv1.TextLineAlignment = StringAlignment.Center

        '----------------------------
        '-- naczelny switch transformacji dokumnetu
        '-- jesli to on ustawiony na FALSE  nie nalezy wykonywac kreslenia obramowan itp. i zmiany odstepow linii
        '----------------------------
        btn_WorkMode.Checked = False
        ' All four toggles are cleared before spot colors and saved control values are loaded.
        btn_SIATKA.Checked = False
        btn_Lupka.Checked = False
        btn_PaskiPrzewijania.Checked = False

        ' Spot colors load before the saved control values are restored.
        SpotColorManager.LoadSpotColorsFromCsv()

        SplashScreen1.ProgressBarAdv1.Value = SplashScreen1.ProgressBarAdv1.Value + 5

        Call PrzywrocWartosciKontrolek()


        '--------------------------------------------------------------
        '-- aktualizacja LICENCJI na podstawie pliku XML
        '--------------------------------------------------------------
        SplashScreen1.ProgressBarAdv1.Value = SplashScreen1.ProgressBarAdv1.Value + 5

        ' The license is updated before the check below reads
        ' EvaluationMonitor.Licencja_Zaladowana.
        UpdateLicense()

        SplashScreen1.ProgressBarAdv1.Value = SplashScreen1.ProgressBarAdv1.Value + 5

        '--------------------------------------------------------------
        '-- odbezpieczenie interfejsu przed aktualizacja
        '--------------------------------------------------------------
        SpotColorManager.IsBusy = False

        ' IsBusy starts False and changes only when no license is loaded. Then 30 or more default
        ' pages (30 gives True) or a completed setup sets it True. With a license loaded it stays
        ' False.
        If Not Infralution.Licensing.Forms.EvaluationMonitor.Licencja_Zaladowana Then
            If (SpotColorManager.DefaultPageCount >= 30) Then
                SpotColorManager.IsBusy = True
            Else
                If AppPaths.FileInstaller._setupDone = True Then
                    SpotColorManager.IsBusy = True
                End If
            End If
        End If

        SplashScreen1.ProgressBarAdv1.Value = SplashScreen1.ProgressBarAdv1.Value + 5

        SplashScreen1.ProgressBarAdv1.Value = SplashScreen1.ProgressBarAdv1.Value + 5

        '-- sprawdzamy czy plik znacznika ISTNIEJE
        '-- przygotowanie zmiennej dla znacznikow
        If SpotColorManager.IsBusy = True Then
            If IO.File.Exists(System.Windows.Forms.Application.StartupPath & StringResources.StringTable.GetString(20546)) Then
                ' The marker file is accepted only at exactly 7151 bytes. Any other size, like a
                ' missing file, leads to the error message and shutdown below.
                If FileSystem.FileLen(System.Windows.Forms.Application.StartupPath & StringResources.StringTable.GetString(20546)) = 7151 Then
                    Dim pdf_znacznik As ceTe.DynamicPDF.Merger.PdfPage
                    pdf_znacznik = New ceTe.DynamicPDF.Merger.PdfDocument(System.Windows.Forms.Application.StartupPath & StringResources.StringTable.GetString(20546)).GetPage(1)
                    ' Page 1 is read once, and both areas are built from that same page object.
                    SpotColorManager.BackgroundArea = New ceTe.DynamicPDF.Merger.ImportedPageArea(pdf_znacznik, 0, 0, 1)
                    SpotColorManager.OverlayArea = New ceTe.DynamicPDF.Merger.ImportedPageArea(pdf_znacznik, 0, 0, 1)
                Else
                    SpotColorManager.BackgroundArea = Nothing
                    SpotColorManager.OverlayArea = Nothing
                    ' Both areas are cleared before the message so nothing keeps a reference to
                    ' the rejected file.
                    MsgBox(StringResources.StringTable.GetString(20604), vbCritical, StringResources.StringTable.GetString(20754))

                    '-- Czyszczenie
                    Call MyBase.Dispose()
                    Me.Hide()
                    Application.ExitThread()
                    Me.Hide()
                    Application.Exit()
                    Me.Hide()

                    ' Exit Sub skips the rest of startup, so neither the viewer nor the default
                    ' document is set up after a failed marker check.
                    Exit Sub
                End If
            Else
                SpotColorManager.BackgroundArea = Nothing
                SpotColorManager.OverlayArea = Nothing
                ' Same shutdown path as a wrong-sized marker file, taken here because the file
                ' does not exist.
                MsgBox(StringResources.StringTable.GetString(20604), vbCritical, StringResources.StringTable.GetString(20754))

                '-- Czyszczenie
                Call MyBase.Dispose()
                Me.Hide()
                Application.ExitThread()
                Me.Hide()
                Application.Exit()
                Me.Hide()

                Exit Sub
            End If
        End If
        '----------------------------------------------------------------------

        SplashScreen1.ProgressBarAdv1.Value = SplashScreen1.ProgressBarAdv1.Value + 5

        '-- ustawiam viewer
        Viewer.Visible = True

        ' The open button takes its caption from the localized resources rather than from the
        ' string table.
        ButtonX_Otworz.Text = My.Resources.LocalizedStrings.txtOtworz

        SplashScreen1.ProgressBarAdv1.Value = SplashScreen1.ProgressBarAdv1.Value + 5

        '----------------------------------------------------
        '-- Wybór trybu pracy podgląd / DRUK
        '----------------------------------------------------
        tryb = cbt_PreviewTrue.Checked

        SplashScreen1.ProgressBarAdv1.Value = SplashScreen1.ProgressBarAdv1.Value + 5

        ' Cleared before the default document opens. The branch below clears it again, so it is
        ' False either way.
        SpotColorManager.IsInitializing = False

        ' The execute button stays disabled unless the default document branch runs all the way to
        ' its last step.
        ButtonX_Wykonaj.Enabled = False

        SplashScreen1.ProgressBarAdv1.Value = SplashScreen1.ProgressBarAdv1.Value + 5

        If System.IO.File.Exists(System.Windows.Forms.Application.StartupPath & StringResources.StringTable.GetString(20776)) Then
            '-- Wczytanie / załadowanie to obiektu dokumentu
            SpotColorManager.CurrentDocument = New ceTe.DynamicPDF.Merger.PdfDocument(System.Windows.Forms.Application.StartupPath & StringResources.StringTable.GetString(20776))


            SplashScreen1.ProgressBarAdv1.Value = SplashScreen1.ProgressBarAdv1.Value + 5


            SaveFileDialog1.FileName = ""
            ' The save dialog starts in the default PDF's folder with an empty file name.
            SaveFileDialog1.InitialDirectory = Path.GetDirectoryName(System.Windows.Forms.Application.StartupPath & StringResources.StringTable.GetString(20776))
            SaveFileDialog1.FileName = ""

            SplashScreen1.ProgressBarAdv1.Value = SplashScreen1.ProgressBarAdv1.Value + 5

            '-- Domyslnie ladowany jest dokument w naszej formatce
            SpotColorManager.LastFilePath = System.Windows.Forms.Application.StartupPath & StringResources.StringTable.GetString(20776)

            ' Maximum is set before Value. A NumericUpDown rejects a Value outside its range, and
            ' Value 1 is valid only when the document has at least one page.
            nud_Filepage.Maximum = SpotColorManager.CurrentDocument.Pages.Count
            nud_Filepage.Value = 1
            nud_Filepage.Enabled = True
            Lbl_IloscStron.Text = StringResources.StringTable.GetString(20842) & nud_Filepage.Maximum & StringResources.StringTable.GetString(20866)

            '--------------------------------------------------------------
            '-- inicjalizacja FORMATKI / DOKUMENTU zgodnie z wzorcem
            '--------------------------------------------------------------
            SpotColorManager.CurrentPage = New ImportedPage(SpotColorManager.CurrentDocument.GetPage(1))


            SplashScreen1.ProgressBarAdv1.Value = SplashScreen1.ProgressBarAdv1.Value + 5


            ' The title shows the page size in millimetres: the absolute point size times
            ' MillimetersPerPoint, rounded to one decimal. If MillimetersPerPoint is 25.4/72, a
            ' 595-point width shows as 209.9. The file name is passed through ShortenMiddle with
            ' 40.
            Me.Text = StringResources.StringTable.GetString(20882) & SpotColorManager.ShortenMiddle(IO.Path.GetFileName(SpotColorManager.LastFilePath), 40) & StringResources.StringTable.GetString(20924) & CStr(Round(Abs(SpotColorManager.CurrentPage.Dimensions.Width) * SpotColorManager.MillimetersPerPoint, 1)) & StringResources.StringTable.GetString(20934) & CStr(Round(Abs(SpotColorManager.CurrentPage.Dimensions.Height) * SpotColorManager.MillimetersPerPoint, 1)) & StringResources.StringTable.GetString(20940)

            SplashScreen1.ProgressBarAdv1.Value = SplashScreen1.ProgressBarAdv1.Value + 5

            _hasFileLoaded = True
            SpotColorManager.IsInitializing = False

            SplashScreen1.ProgressBarAdv1.Value = SplashScreen1.ProgressBarAdv1.Value + 5

            ' Scaling is computed from the current page before the preview is drawn from it.
            Call Oblicz_Skalowanie(SpotColorManager.CurrentPage)

            SplashScreen1.ProgressBarAdv1.Value = SplashScreen1.ProgressBarAdv1.Value + 5

            Call Narysuj_podglad()
            ' LoadLatestVersion is called again near the end of the method, so on this path it
            ' runs twice.
            Call LoadLatestVersion()

            SplashScreen1.ProgressBarAdv1.Value = SplashScreen1.ProgressBarAdv1.Value + 5

            '----------------------------------------------------
            '---  ODBLOKOWANIE przycisku WYKONAJ
            '----------------------------------------------------
            ButtonX_Wykonaj.Enabled = True
        End If

        '--------------------------------------------------------------
        '-- max okno startowe na ekran
        '--------------------------------------------------------------
        SplashScreen1.ProgressBarAdv1.Value = SplashScreen1.ProgressBarAdv1.Value + 5

        ' The form is centred first, then given the window state held in FormWindowStateCurrent.
        CenterToScreen()
        WindowState = FormWindowStateCurrent

        '----------------------------------------------------
        '-- Splash screen
        '----------------------------------------------------
        SplashScreen1.ProgressBarAdv1.Value = 100
        ' The bar is set to 100 just before the splash closes, whatever the step total reached.
        SplashScreen1.Close()

        ' The first group bar item is selected once loading has finished.
        GroupBar1.SelectedItem = 0

        '---------------------------------
        '-- focus ustawiam na przycisku OTWORZ
        '---------------------------------
        ButtonX_Otworz.Focus()
        ' The open button takes both focus and selection, so the Enter key acts on it straight
        ' away.
        ButtonX_Otworz.Select()
        ' Runs on every successful startup, with or without a default PDF.
        Call LoadLatestVersion()

        ' Repaints the form after the splash has closed and all control values have been set.
        Me.Refresh()

    End Sub

End Class
End Namespace
