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
    ''' This region is maintained by the Windows Forms designer, as the DesignerGenerated attribute
    ''' marks. Hand edits between the region markers can be overwritten the next time the form is
    ''' saved in the designer.
    ''' </summary>
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A WithEvents field lets handlers bind with a Handles clause. Assigning a new instance to the
    ''' field moves those handlers from the old object to the new one. Renaming the field means
    ''' renaming every Handles clause that names it.
    ''' </summary>
    Friend WithEvents _openFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog

    Friend WithEvents _tableLayoutPanel19 As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal and must lie between Minimum and Maximum. Assigning a value
    ''' outside that range from code throws ArgumentOutOfRangeException, so clamp the value before
    ''' setting it.
    ''' </summary>
    Friend WithEvents _mpdfpSpinner As System.Windows.Forms.NumericUpDown
    Friend WithEvents _folderBrowserDialog As System.Windows.Forms.FolderBrowserDialog

    Friend WithEvents _filePageSpinner As System.Windows.Forms.NumericUpDown

    Friend WithEvents _viewer As ceTe.DynamicPDF.Viewer.PdfViewer
    Friend WithEvents _toolTip As System.Windows.Forms.ToolTip
    Friend WithEvents _zoomViewerPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents _tableLayoutPanel25 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents _tableLayoutPanel20 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents _scalingPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents _heightPercentSpinner As System.Windows.Forms.NumericUpDown
    Friend WithEvents _widthPercentSpinner As System.Windows.Forms.NumericUpDown
    Friend WithEvents _heightValueSpinner As System.Windows.Forms.NumericUpDown
    Friend WithEvents _widthValueSpinner As System.Windows.Forms.NumericUpDown
    Friend WithEvents _tableLayoutPanel9 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents _framePanelA As System.Windows.Forms.Panel
    Friend WithEvents aPanel2 As System.Windows.Forms.Panel
    Friend WithEvents _tableLayoutPanel855 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents _lengthASpinner As System.Windows.Forms.NumericUpDown
    Friend WithEvents _thicknessASpinner As System.Windows.Forms.NumericUpDown

    Friend WithEvents _rightAxisCountASpinner As System.Windows.Forms.NumericUpDown
    Friend WithEvents _leftAxisCountASpinner As System.Windows.Forms.NumericUpDown
    Friend WithEvents _diameterESpinner As System.Windows.Forms.NumericUpDown
    Friend WithEvents _rightAxisCountESpinner As System.Windows.Forms.NumericUpDown
    Friend WithEvents _leftAxisCountESpinner As System.Windows.Forms.NumericUpDown
    Friend WithEvents _thicknessDSpinner As System.Windows.Forms.NumericUpDown
    Friend WithEvents _sizeCSpinner As System.Windows.Forms.NumericUpDown
    Friend WithEvents _rightAxisCountCSpinner As System.Windows.Forms.NumericUpDown
    Friend WithEvents _leftAxisCountCSpinner As System.Windows.Forms.NumericUpDown
    Friend WithEvents _lengthBSpinner As System.Windows.Forms.NumericUpDown
    Friend WithEvents _thicknessBSpinner As System.Windows.Forms.NumericUpDown
    Friend WithEvents _rightAxisCountBSpinner As System.Windows.Forms.NumericUpDown
    Friend WithEvents _leftAxisCountBSpinner As System.Windows.Forms.NumericUpDown
    Friend WithEvents _groupBar As Syncfusion.Windows.Forms.Tools.GroupBar
    Friend WithEvents _groupBarItem1 As Syncfusion.Windows.Forms.Tools.GroupBarItem
    Friend WithEvents _groupBarItem2 As Syncfusion.Windows.Forms.Tools.GroupBarItem
    Friend WithEvents GroupBarItem3 As Syncfusion.Windows.Forms.Tools.GroupBarItem
    Friend WithEvents _panel1 As System.Windows.Forms.Panel
    Friend WithEvents _panel8 As System.Windows.Forms.Panel
    Friend WithEvents _toolStripItem1 As Syncfusion.Windows.Forms.Tools.toolstripitem
    Friend WithEvents _toolStripItem2 As Syncfusion.Windows.Forms.Tools.toolstripitem
    Friend WithEvents _toolStripItem3 As Syncfusion.Windows.Forms.Tools.toolstripitem
    Friend WithEvents _panel6 As System.Windows.Forms.Panel
    Friend WithEvents _tabControl As Syncfusion.Windows.Forms.Tools.TabControlAdv
    Friend WithEvents _tabPage1 As Syncfusion.Windows.Forms.Tools.TabPageAdv
    Friend WithEvents _tabPage2 As Syncfusion.Windows.Forms.Tools.TabPageAdv
    Friend WithEvents _tabPage3 As Syncfusion.Windows.Forms.Tools.TabPageAdv
    Friend WithEvents _gradientLabel4 As Syncfusion.Windows.Forms.Tools.GradientLabel
    Friend WithEvents _gradientLabel10 As Syncfusion.Windows.Forms.Tools.GradientLabel
    Friend WithEvents _gradientLabel9 As Syncfusion.Windows.Forms.Tools.GradientLabel
    Friend WithEvents _tabPage4 As Syncfusion.Windows.Forms.Tools.TabPageAdv
    Friend WithEvents _tabPage5 As Syncfusion.Windows.Forms.Tools.TabPageAdv
    Friend WithEvents _label1 As System.Windows.Forms.Label
    Friend WithEvents _label2 As System.Windows.Forms.Label
    Friend WithEvents _labelL3 As System.Windows.Forms.Label
    Friend WithEvents _labelL4 As System.Windows.Forms.Label
    Friend WithEvents _labelL5 As System.Windows.Forms.Label
    Friend WithEvents _labelL6 As System.Windows.Forms.Label
    ''' <summary>
    ''' Windows Forms makes RadioButtons mutually exclusive within each parent container. These stay
    ''' exclusive only while they share one parent.
    ''' </summary>
    Friend WithEvents _scalingMethodRadio1 As System.Windows.Forms.RadioButton
    Friend WithEvents _scalingMethodRadio2 As System.Windows.Forms.RadioButton
    Friend WithEvents _markerColorButton As System.Windows.Forms.Button
    ''' <summary>
    ''' SelectedIndex is -1 while no item is chosen, so code that reads the selection has to handle
    ''' that case.
    ''' </summary>
    Friend WithEvents _intermediateMarkersComboA As System.Windows.Forms.ComboBox
    Friend WithEvents _label3 As System.Windows.Forms.Label
    Friend WithEvents _label4 As System.Windows.Forms.Label
    Friend WithEvents _label5 As System.Windows.Forms.Label
    Friend WithEvents _label6 As System.Windows.Forms.Label
    Friend WithEvents _label8 As System.Windows.Forms.Label
    Friend WithEvents _label9 As System.Windows.Forms.Label
    Friend WithEvents _pageMarkersComboA As System.Windows.Forms.ComboBox
    Friend WithEvents _panel9 As System.Windows.Forms.Panel
    Friend WithEvents _tableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents _intermediateMarkersComboB As System.Windows.Forms.ComboBox
    Friend WithEvents _label10 As System.Windows.Forms.Label
    Friend WithEvents _label11 As System.Windows.Forms.Label
    Friend WithEvents _label12 As System.Windows.Forms.Label
    Friend WithEvents _label13 As System.Windows.Forms.Label
    Friend WithEvents _label15 As System.Windows.Forms.Label
    Friend WithEvents _label16 As System.Windows.Forms.Label
    Friend WithEvents _pageMarkersComboB As System.Windows.Forms.ComboBox
    Friend WithEvents _gradientLabel5 As Syncfusion.Windows.Forms.Tools.GradientLabel
    Friend WithEvents _tableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents _label18 As System.Windows.Forms.Label
    Friend WithEvents _label19 As System.Windows.Forms.Label
    Friend WithEvents _label20 As System.Windows.Forms.Label
    Friend WithEvents _label22 As System.Windows.Forms.Label
    Friend WithEvents _pageMarkersComboC As System.Windows.Forms.ComboBox
    Friend WithEvents _gradientLabel6 As Syncfusion.Windows.Forms.Tools.GradientLabel
    Friend WithEvents _tableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents _label17 As System.Windows.Forms.Label
    Friend WithEvents _label27 As System.Windows.Forms.Label
    Friend WithEvents _pageMarkersComboD As System.Windows.Forms.ComboBox
    Friend WithEvents _gradientLabel7 As Syncfusion.Windows.Forms.Tools.GradientLabel
    Friend WithEvents _tableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents _label24 As System.Windows.Forms.Label
    Friend WithEvents _label25 As System.Windows.Forms.Label
    Friend WithEvents _label26 As System.Windows.Forms.Label
    Friend WithEvents _label29 As System.Windows.Forms.Label
    Friend WithEvents _statusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents _licenseStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents _optionsGroupBarItem As Syncfusion.Windows.Forms.Tools.GroupBarItem
    Friend WithEvents _runButton As System.Windows.Forms.Button
    Friend WithEvents _openButton As System.Windows.Forms.Button
    Friend WithEvents _tableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents _previewLabel As Syncfusion.Windows.Forms.Tools.GradientLabel
    Friend WithEvents _gradientLabel12 As Syncfusion.Windows.Forms.Tools.GradientLabel
    Friend WithEvents _scalingMethodPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents _scaleWidthHeightRadio0 As System.Windows.Forms.RadioButton
    Friend WithEvents _scaleWidthHeightRadio1 As System.Windows.Forms.RadioButton
    Friend WithEvents _scaleWidthHeightRadio2 As System.Windows.Forms.RadioButton
    Friend WithEvents _scalingLabel2 As Syncfusion.Windows.Forms.Tools.GradientLabel
    Friend WithEvents _gradientLabel1 As Syncfusion.Windows.Forms.Tools.GradientLabel
    Friend WithEvents _widthHeightLabel As Syncfusion.Windows.Forms.Tools.GradientLabel
    Friend WithEvents _scalingMethodRadio0 As System.Windows.Forms.RadioButton
    Friend WithEvents _panel2 As System.Windows.Forms.Panel
    Friend WithEvents _toolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents _fileProgressBar As Syncfusion.Windows.Forms.Tools.StatusStripProgressBar
    Friend WithEvents _pageCountLabel As System.Windows.Forms.Label
    Friend WithEvents _magnifierCheckBox As Syncfusion.Windows.Forms.Tools.CheckBoxAdv
    Friend WithEvents _scrollBarsCheckBox As Syncfusion.Windows.Forms.Tools.CheckBoxAdv
    Friend WithEvents _gridCheckBox As Syncfusion.Windows.Forms.Tools.CheckBoxAdv
    Friend WithEvents _workModeCheckBox As Syncfusion.Windows.Forms.Tools.CheckBoxAdv
    Friend WithEvents _previewCheckBox As Syncfusion.Windows.Forms.Tools.CheckBoxAdv
    Friend WithEvents _inputRotation90Radio As Syncfusion.Windows.Forms.Tools.RadioButtonAdv
    Friend WithEvents _inputRotation0Radio As Syncfusion.Windows.Forms.Tools.RadioButtonAdv
    Friend WithEvents _inputRotation270Radio As Syncfusion.Windows.Forms.Tools.RadioButtonAdv
    Friend WithEvents _inputRotation180Radio As Syncfusion.Windows.Forms.Tools.RadioButtonAdv
    Friend WithEvents _feedEdge0Radio As Syncfusion.Windows.Forms.Tools.RadioButtonAdv
    Friend WithEvents _feedEdge3Radio As Syncfusion.Windows.Forms.Tools.RadioButtonAdv
    Friend WithEvents _feedEdge2Radio As Syncfusion.Windows.Forms.Tools.RadioButtonAdv
    Friend WithEvents _feedEdge1Radio As Syncfusion.Windows.Forms.Tools.RadioButtonAdv
    Friend WithEvents _viewerFitRadio As Syncfusion.Windows.Forms.Tools.RadioButtonAdv
    Friend WithEvents _zoomMinus30Radio As Syncfusion.Windows.Forms.Tools.RadioButtonAdv
    Friend WithEvents _zoomPlus30Radio As Syncfusion.Windows.Forms.Tools.RadioButtonAdv
    Friend WithEvents _zoom100Radio As Syncfusion.Windows.Forms.Tools.RadioButtonAdv
    Friend WithEvents _viewerHeightRadio As Syncfusion.Windows.Forms.Tools.RadioButtonAdv
    Friend WithEvents _viewerWidthRadio As Syncfusion.Windows.Forms.Tools.RadioButtonAdv
    Friend WithEvents _tableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents _widthLkSpinner As System.Windows.Forms.NumericUpDown
    Friend WithEvents _correctionLineCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _widthLkLabel As System.Windows.Forms.Label
    Friend WithEvents _lkPagesLabel As System.Windows.Forms.Label
    Friend WithEvents _lkPagesCombo As System.Windows.Forms.ComboBox
    Friend WithEvents _distanceLkSpinner As System.Windows.Forms.NumericUpDown
    Friend WithEvents _distanceLkLabel As System.Windows.Forms.Label
    Friend WithEvents _correctionGroupBarItem As Syncfusion.Windows.Forms.Tools.GroupBarItem
    Friend WithEvents _scalingGroupBarItem As Syncfusion.Windows.Forms.Tools.GroupBarItem
    Friend WithEvents _markersGroupBarItem As Syncfusion.Windows.Forms.Tools.GroupBarItem
    Friend WithEvents _programButton As System.Windows.Forms.Button
    Friend WithEvents _folderButton As System.Windows.Forms.Button
    Friend WithEvents _saveButton As System.Windows.Forms.Button
    Friend WithEvents _activationButton As System.Windows.Forms.Button
    Friend WithEvents _pageProgressBar As Syncfusion.Windows.Forms.Tools.StatusStripProgressBar
    Friend WithEvents ProgressBarX1Page_value As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents _fileProgressValueLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents _viewerBackgroundCheckBox As Syncfusion.Windows.Forms.Tools.CheckBoxAdv
    Friend WithEvents _button1 As System.Windows.Forms.Button
    Friend WithEvents _panel5 As System.Windows.Forms.Panel
    Friend WithEvents _panel12 As System.Windows.Forms.Panel
    Friend WithEvents _panel10 As System.Windows.Forms.Panel
    Friend WithEvents _panel11 As System.Windows.Forms.Panel
    Friend WithEvents _panel7 As System.Windows.Forms.Panel
    Friend WithEvents cbf_Linearyzacja As System.Windows.Forms.CheckBox
    Friend WithEvents _paperContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents _addPaperMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _removePaperMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _separatorField As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _saveMenuItemField As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _centerLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents _centerHeightSpinner As System.Windows.Forms.NumericUpDown
    Friend WithEvents nst_CentrujSzerokosc As System.Windows.Forms.NumericUpDown
    Friend WithEvents _label7 As System.Windows.Forms.Label
    Friend WithEvents _label21 As System.Windows.Forms.Label
    Friend WithEvents _centerOnPageCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _checkBox1 As System.Windows.Forms.CheckBox

#End Region

    ''' <summary>
    ''' Like every reference field here, this stays Nothing until code assigns it, so anything that
    ''' can run earlier must check it before dereferencing.
    ''' </summary>
    Public MyPage As ceTe.DynamicPDF.Page
    ''' <summary>
    ''' This starts as Nothing, not an empty string. VB's = operator treats Nothing as equal to "",
    ''' but calling an instance method on it, such as Length or Trim, throws NullReferenceException.
    ''' </summary>
    Private _latestVersion As String

    Public ImportedArea As ImportedPageArea

    ''' <summary>
    ''' This defaults to FormWindowState.Normal, whose value is 0, until it is assigned.
    ''' </summary>
    Public FormWindowStateCurrent As System.Windows.Forms.FormWindowState



    ''' <summary>
    ''' The array is declared without bounds, so it is Nothing rather than empty until it is
    ''' assigned. Reading Length or running For Each over it before then throws
    ''' NullReferenceException.
    ''' </summary>
    Public ListaStron() As String
    Public TransGroup As TransformationGroup


    ''' <summary>
    ''' This is Nothing until a view is assigned.
    ''' </summary>
    Private _activeView As ceTe.DynamicPDF.Viewer.View

    ''' <summary>
    ''' These Singles start at 0 and the Booleans at False. If _columnSpacing, _widthScale or
    ''' _heightScale is used as a divisor before it is set, Single division gives Infinity, or NaN
    ''' for 0/0, instead of raising an exception, and the bad value carries silently into later
    ''' coordinates. A Single holds about seven significant digits.
    ''' </summary>
    Private _marginSize As Single
    Private _pageIndex As Integer
    Private _pageTotal As Integer
    Private _needsCorrectionLine As Boolean
    Private _leftMargin2 As Single
    Private _pageHeight As Single
    Private _markerMode As Integer
    Private _firstColumnX As Single
    Private _lastColumnX As Single
    Private _firstRowY As Single
    Private _lastRowY As Single
    Private _leftOffset As Single
    Private _marginTop As Single
    Private _bottomMargin As Single
    Private _gridStartY As Single
    Private _widthScale As Single
    Private _heightScale As Single
    Private _hasFileLoaded As Boolean



End Class
End Namespace
