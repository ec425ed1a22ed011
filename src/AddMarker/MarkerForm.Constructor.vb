' Sets up a Windows form that holds page and spacing values, two-slot colour tables and a default
' marker colour, and shows the licence state in its status bar. The constructor fixes the Polish
' culture for the shared number formatter and for the current thread before the controls are
' built, so number parsing and display follow pl-PL from the start.
Imports ceTe.DynamicPDF

Namespace AddMarker
Partial Public Class MarkerForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripZapiszPapiery As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlp_Centrowanie As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents nst_CentrujWysokosc As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents cbt_CentrujNaStronie As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox

    Private Const idApplikacji As String = "pl-PL"

    Public PrzetwarzanieFolderu As Boolean = False
    Public tryb As Boolean = False

    Dim _firstEdgeSpacing As Single = 0
    Dim _secondEdgeSpacing As Single = 0
    Dim _pageWidth As Single = 0
    Dim _pageHeight As Single = 0

    ''' <summary>
    ''' Upper bound 1 gives each array two slots, indices 0 and 1.
    ''' </summary>
    Public TabColors(1) As ceTe.DynamicPDF.Color
    Public TabColorsText(1) As String
    Public MarkerKolorOB As ceTe.DynamicPDF.Color = RgbColor.DarkOrange

    Private Sub HandleFormDisposed(sender As Object, e As EventArgs) Handles Me.Disposed


    End Sub

    ''' <summary>
    ''' Shows the licence state in the status bar, and the trial days used while no licence is loaded.
    ''' </summary>
    Public Sub UpdateLicense()
        Lbl_StatusLicencji.Text = Infralution.Licensing.Forms.EvaluationMonitor.LicencseStatus
        lbl_Trial.Visible = Not Infralution.Licensing.Forms.EvaluationMonitor.Licencja_Zaladowana
        ' The text reads "Trial version: day N of 30", with N taken from
        ' SpotColorManager.DefaultPageCount.
        lbl_Trial.Text = "Wersja próbna: dzień " & SpotColorManager.DefaultPageCount & " z 30"
    End Sub

    ''' <summary>
    ''' Cultures are set before InitializeComponent, so anything the controls format or load during
    ''' setup already uses pl-PL.
    ''' </summary>
    Public Sub New()
        ' True lets the user's Windows overrides for pl-PL apply. A culture built with New is
        ' writable, which the next line needs in order to replace its decimal separator.
        SpotColorManager.NumberCulture = New System.Globalization.CultureInfo(idApplikacji, True)
        SpotColorManager.NumberCulture.NumberFormat.NumberDecimalSeparator = StringTable.GetString(19910)

        ' The thread gets its own culture instances, so the separator change above applies only to
        ' SpotColorManager.NumberCulture.
        System.Threading.Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo(idApplikacji)
        System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo(idApplikacji)

        InitializeComponent()

    End Sub
End Class
End Namespace
