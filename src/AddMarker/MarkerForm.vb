' Declares the state of a Windows Forms window that shows PDF pages through the DynamicPDF viewer
' and collects layout settings through standard and Syncfusion controls. It holds dialogs, numeric
' inputs, check and radio buttons, tab pages, group bar items, a context menu and status-strip
' progress items, plus page, viewer and layout fields. Because the class is Partial, every Partial
' declaration of MarkerForm in the assembly shares these fields. WithEvents lets Handles clauses
' bind to the controls' events. No field here has an initializer, so each reference stays Nothing
' and each number or flag keeps its default until something assigns it.
Imports System.Management

Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports ceTe.DynamicPDF
Imports ceTe.DynamicPDF.Exceptions
Imports ceTe.DynamicPDF.Merger
Imports ceTe.DynamicPDF.PageElements
Imports ceTe.DynamicPDF.Viewer

Namespace AddMarker
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MarkerForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' An IContainer disposes every component added to it when the container itself is disposed, so
    ''' components registered here are released together with the form.
    ''' </summary>
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Reassigning any WithEvents field detaches its Handles-bound handlers from the old object and
    ''' attaches them to the new one. Setting it to Nothing leaves those events unhandled.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog

    Friend WithEvents TableLayoutPanel19 As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal and is clamped to the control's Minimum and Maximum.
    ''' Converting it to Single for the layout fields below keeps only about seven significant
    ''' digits, so 0.123456789 becomes about 0.1234568.
    ''' </summary>
    Friend WithEvents nst_MPDFP As System.Windows.Forms.NumericUpDown
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog

    Friend WithEvents nud_Filepage As System.Windows.Forms.NumericUpDown

    ''' <summary>
    ''' The DynamicPDF viewer control that displays pages. The zoom and fit radio buttons and
    ''' _activeView below relate to what it shows.
    ''' </summary>
    Friend WithEvents Viewer As ceTe.DynamicPDF.Viewer.PdfViewer
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents tlp_ZoomViewer As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel25 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel20 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlp_Skalowanie As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents nud_ProcentWysokosc As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_ProcentSzerokosc As System.Windows.Forms.NumericUpDown
    Friend WithEvents nst_WysokoscWartosc As System.Windows.Forms.NumericUpDown
    Friend WithEvents nst_SzerokoscWartosc As System.Windows.Forms.NumericUpDown
    Friend WithEvents TableLayoutPanel9 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents aPanel1 As System.Windows.Forms.Panel
    Friend WithEvents aPanel2 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel855 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents nst_DlugoscA As System.Windows.Forms.NumericUpDown
    Friend WithEvents nst_GruboscA As System.Windows.Forms.NumericUpDown

    Friend WithEvents nit_LiczbaOsXPrawaA As System.Windows.Forms.NumericUpDown
    Friend WithEvents nit_LiczbaOsXLewaA As System.Windows.Forms.NumericUpDown
    Friend WithEvents nst_SrednicaE As System.Windows.Forms.NumericUpDown
    Friend WithEvents nit_LiczbaOsXPrawaE As System.Windows.Forms.NumericUpDown
    Friend WithEvents nit_LiczbaOsXLewaE As System.Windows.Forms.NumericUpDown
    Friend WithEvents nst_GruboscD As System.Windows.Forms.NumericUpDown
    Friend WithEvents nst_WielkoscC As System.Windows.Forms.NumericUpDown
    Friend WithEvents nit_LiczbaOsXPrawaC As System.Windows.Forms.NumericUpDown
    Friend WithEvents nit_LiczbaOsXLewaC As System.Windows.Forms.NumericUpDown
    Friend WithEvents nst_DlugoscB As System.Windows.Forms.NumericUpDown
    Friend WithEvents nst_GruboscB As System.Windows.Forms.NumericUpDown
    Friend WithEvents nit_LiczbaOsXPrawaB As System.Windows.Forms.NumericUpDown
    Friend WithEvents nit_LiczbaOsXLewaB As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' From here the declarations mix Syncfusion Tools controls with standard Windows Forms
    ''' controls, so the two sets expose different events and properties.
    ''' </summary>
    Friend WithEvents GroupBar1 As Syncfusion.Windows.Forms.Tools.GroupBar
    Friend WithEvents _groupBarItem1 As Syncfusion.Windows.Forms.Tools.GroupBarItem
    Friend WithEvents _groupBarItem2 As Syncfusion.Windows.Forms.Tools.GroupBarItem
    Friend WithEvents GroupBarItem3 As Syncfusion.Windows.Forms.Tools.GroupBarItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Toolstripitem1 As Syncfusion.Windows.Forms.Tools.toolstripitem
    Friend WithEvents Toolstripitem2 As Syncfusion.Windows.Forms.Tools.toolstripitem
    Friend WithEvents Toolstripitem3 As Syncfusion.Windows.Forms.Tools.toolstripitem
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents TabControlAdv1 As Syncfusion.Windows.Forms.Tools.TabControlAdv
    Friend WithEvents TabPageAdv1 As Syncfusion.Windows.Forms.Tools.TabPageAdv
    Friend WithEvents TabPageAdv2 As Syncfusion.Windows.Forms.Tools.TabPageAdv
    Friend WithEvents TabPageAdv3 As Syncfusion.Windows.Forms.Tools.TabPageAdv
    Friend WithEvents GradientLabel4 As Syncfusion.Windows.Forms.Tools.GradientLabel
    Friend WithEvents GradientLabel10 As Syncfusion.Windows.Forms.Tools.GradientLabel
    Friend WithEvents GradientLabel9 As Syncfusion.Windows.Forms.Tools.GradientLabel
    Friend WithEvents TabPageAdv4 As Syncfusion.Windows.Forms.Tools.TabPageAdv
    Friend WithEvents TabPageAdv5 As Syncfusion.Windows.Forms.Tools.TabPageAdv
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents L3 As System.Windows.Forms.Label
    Friend WithEvents L4 As System.Windows.Forms.Label
    Friend WithEvents L5 As System.Windows.Forms.Label
    Friend WithEvents L6 As System.Windows.Forms.Label
    ''' <summary>
    ''' The only standard RadioButton in this list, while the other radio options are Syncfusion
    ''' RadioButtonAdv controls. Checking one of them therefore does not uncheck the others through
    ''' shared grouping.
    ''' </summary>
    Friend WithEvents rbt_MetodaSkalowania001 As System.Windows.Forms.RadioButton
    Friend WithEvents btn_SIATKA As Syncfusion.Windows.Forms.Tools.CheckBoxAdv
    Friend WithEvents btn_WorkMode As Syncfusion.Windows.Forms.Tools.CheckBoxAdv
    Friend WithEvents cbt_PreviewTrue As Syncfusion.Windows.Forms.Tools.CheckBoxAdv
    Friend WithEvents rbt_ObrotPlikuWejsciowego090 As Syncfusion.Windows.Forms.Tools.RadioButtonAdv
    Friend WithEvents rbt_ObrotPlikuWejsciowego000 As Syncfusion.Windows.Forms.Tools.RadioButtonAdv
    Friend WithEvents rbt_ObrotPlikuWejsciowego270 As Syncfusion.Windows.Forms.Tools.RadioButtonAdv
    Friend WithEvents rbt_ObrotPlikuWejsciowego180 As Syncfusion.Windows.Forms.Tools.RadioButtonAdv
    Friend WithEvents rbt_KrawedzPodajaca000 As Syncfusion.Windows.Forms.Tools.RadioButtonAdv
    Friend WithEvents rbt_KrawedzPodajaca003 As Syncfusion.Windows.Forms.Tools.RadioButtonAdv
    Friend WithEvents rbt_KrawedzPodajaca002 As Syncfusion.Windows.Forms.Tools.RadioButtonAdv
    Friend WithEvents rbt_KrawedzPodajaca001 As Syncfusion.Windows.Forms.Tools.RadioButtonAdv
    Friend WithEvents btn_ViewerFit As Syncfusion.Windows.Forms.Tools.RadioButtonAdv
    Friend WithEvents btn_ZoomMinus30 As Syncfusion.Windows.Forms.Tools.RadioButtonAdv
    Friend WithEvents btn_ZoomPlus30 As Syncfusion.Windows.Forms.Tools.RadioButtonAdv
    Friend WithEvents btn_Zoom100 As Syncfusion.Windows.Forms.Tools.RadioButtonAdv
    Friend WithEvents btn_ViewerWysokosc As Syncfusion.Windows.Forms.Tools.RadioButtonAdv
    Friend WithEvents btn_ViewerSzerokosc As Syncfusion.Windows.Forms.Tools.RadioButtonAdv
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents nst_SzerokoscLK As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbt_LiniaKorekcyjna As System.Windows.Forms.CheckBox
    Friend WithEvents lbl_nst_SzerokoscLK As System.Windows.Forms.Label
    Friend WithEvents lbl_cmt_LKStrony As System.Windows.Forms.Label
    Friend WithEvents cmt_LKStrony As System.Windows.Forms.ComboBox
    Friend WithEvents nst_OdlegloscLK As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl_nst_OdlegloscLK As System.Windows.Forms.Label
    Friend WithEvents GroupBarItemKorekcyjna As Syncfusion.Windows.Forms.Tools.GroupBarItem
    Friend WithEvents GroupBarItemSkalowanie As Syncfusion.Windows.Forms.Tools.GroupBarItem
    Friend WithEvents GroupBarItemMarkery As Syncfusion.Windows.Forms.Tools.GroupBarItem
    Friend WithEvents ButtonProgram As System.Windows.Forms.Button
    Friend WithEvents ButtonFolder As System.Windows.Forms.Button
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
    Friend WithEvents ButtonAktywacja As System.Windows.Forms.Button
    ''' <summary>
    ''' The progress bar sits in a status strip. The two ToolStripStatusLabel fields next to it are
    ''' separate items, so their text changes only when it is set directly.
    ''' </summary>
    Friend WithEvents ProgressBarX1Page As Syncfusion.Windows.Forms.Tools.StatusStripProgressBar
    Friend WithEvents ProgressBarX1Page_value As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ProgressBarX2File_value As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents cbf_TloPrzegladarki As Syncfusion.Windows.Forms.Tools.CheckBoxAdv
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents cbf_Linearyzacja As System.Windows.Forms.CheckBox
    Friend WithEvents ContextMenuPapier As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MenuDodajPapier As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemUsunPapier As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents nst_CentrujSzerokosc As System.Windows.Forms.NumericUpDown

#End Region

    ''' <summary>
    ''' Public, so any code holding a reference to the form can read or replace this page object.
    ''' </summary>
    Public MyPage As ceTe.DynamicPDF.Page
    Private _latestVersion As String

    ''' <summary>
    ''' Public and Nothing until assigned. Code that reads it first needs a Nothing check, or member
    ''' access throws NullReferenceException.
    ''' </summary>
    Public ImportedArea As ImportedPageArea

    ''' <summary>
    ''' FormWindowState.Normal has the value 0, so this field reads Normal until it is assigned.
    ''' </summary>
    Public FormWindowStateCurrent As System.Windows.Forms.FormWindowState



    ''' <summary>
    ''' Declared without bounds, so the array is Nothing until assigned. Both .Length and UBound on
    ''' it throw until then.
    ''' </summary>
    Public ListaStron() As String
    ''' <summary>
    ''' A DynamicPDF TransformationGroup applies its transformation to the page elements it
    ''' contains. Like the other Public fields it starts as Nothing.
    ''' </summary>
    Public TransGroup As TransformationGroup


    ''' <summary>
    ''' The viewer view in use. Code that reads it needs a Nothing check until it is assigned.
    ''' </summary>
    Private _activeView As ceTe.DynamicPDF.Viewer.View

    ''' <summary>
    ''' These Singles start at 0 and the Booleans at False. If _firstEdgeSpacing, _widthScale or
    ''' _heightScale is used as a divisor before it is set, Single division gives Infinity, or NaN
    ''' for 0/0, instead of raising an exception, and the bad value carries silently into later
    ''' coordinates. A Single holds about seven significant digits.
    ''' </summary>
    Private _marginSize As Single
    ''' <summary>
    ''' Integer fields start at 0, so before assignment _pageIndex points at whatever index 0 means
    ''' to the code that reads it.
    ''' </summary>
    Private _pageIndex As Integer
    Private _secondEdgeCount As Integer
    ''' <summary>
    ''' A Boolean starts as False, so until it is set to True this flag reports that no correction
    ''' line is needed.
    ''' </summary>
    Private _needsCorrectionLine As Boolean
    Private _contentWidth As Single
    Private _contentHeight As Single
    ''' <summary>
    ''' An Integer selector starting at 0. Any Select Case or If on it takes the branch for 0 until
    ''' it is assigned.
    ''' </summary>
    Private _markerMode As Integer
    ''' <summary>
    ''' These four bounds all start at 0. A span such as _lastColumnX - _firstColumnX is 0 until
    ''' both ends are set, so a step count computed by dividing by that span gives Infinity or NaN.
    ''' </summary>
    Private _firstColumnX As Single
    Private _lastColumnX As Single
    Private _firstRowY As Single
    Private _lastRowY As Single
    Private _leftOffset As Single
    Private _topOffset As Single
    Private _bottomMargin As Single
    Private _gridStartY As Single
    ''' <summary>
    ''' With _widthScale still 0, multiplying a width by it yields 0, and dividing a width of 100 by
    ''' it yields positive Infinity.
    ''' </summary>
    Private _widthScale As Single
    Private _heightScale As Single
    ''' <summary>
    ''' Starts as False, so until it is assigned it reports that no file is loaded.
    ''' </summary>
    Private _hasFileLoaded As Boolean



End Class
End Namespace
