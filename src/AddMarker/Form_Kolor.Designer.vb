Namespace AddMarker
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Kolor
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Kolor))
        Me.tlpKD = New System.Windows.Forms.TableLayoutPanel()
        Me.ButtonX_Nowy = New System.Windows.Forms.Button()
        Me.ButtonX_Usun = New System.Windows.Forms.Button()
        Me.ButtonX_Zapisz = New System.Windows.Forms.Button()
        Me.CBox_ListaSpot = New System.Windows.Forms.ComboBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.rb_CMYK = New System.Windows.Forms.RadioButton()
        Me.ViewerPasek = New O2S.Components.PDFView4NET.PDFPageView()
        Me.PdfDocumentPasek = New O2S.Components.PDFView4NET.PDFDocument(Me.components)
        Me.rb_ALL = New System.Windows.Forms.RadioButton()
        Me.rb_SPOT = New System.Windows.Forms.RadioButton()
        Me.rb_RGB = New System.Windows.Forms.RadioButton()
        Me.SliderTinta = New System.Windows.Forms.TrackBar()
        Me.nudTinta = New System.Windows.Forms.NumericUpDown()
        Me.GradientLabel14 = New Syncfusion.Windows.Forms.Tools.GradientLabel()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.GradientLabel1 = New Syncfusion.Windows.Forms.Tools.GradientLabel()
        Me.GradientLabel2 = New Syncfusion.Windows.Forms.Tools.GradientLabel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.nudK = New System.Windows.Forms.NumericUpDown()
        Me.nudY = New System.Windows.Forms.NumericUpDown()
        Me.nudM = New System.Windows.Forms.NumericUpDown()
        Me.nudC = New System.Windows.Forms.NumericUpDown()
        Me.BtnKasujK = New System.Windows.Forms.Button()
        Me.BtnKasujY = New System.Windows.Forms.Button()
        Me.BtnKasujM = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SliderK = New System.Windows.Forms.TrackBar()
        Me.SliderY = New System.Windows.Forms.TrackBar()
        Me.SliderC = New System.Windows.Forms.TrackBar()
        Me.SliderM = New System.Windows.Forms.TrackBar()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BtnKasujC = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.GradientLabel3 = New Syncfusion.Windows.Forms.Tools.GradientLabel()
        Me.ButtonAnuluj2 = New System.Windows.Forms.Button()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.PanelSpot = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.PanelCmyk = New System.Windows.Forms.Panel()
        Me.PanelRGB = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.SliderG = New System.Windows.Forms.TrackBar()
        Me.SliderR = New System.Windows.Forms.TrackBar()
        Me.SliderB = New System.Windows.Forms.TrackBar()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.nudR = New System.Windows.Forms.NumericUpDown()
        Me.nudG = New System.Windows.Forms.NumericUpDown()
        Me.nudB = New System.Windows.Forms.NumericUpDown()
        Me.GradientLabel4 = New Syncfusion.Windows.Forms.Tools.GradientLabel()
        Me.tlpKD.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.SliderTinta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTinta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel4.SuspendLayout()
        CType(Me.nudK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SliderK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SliderY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SliderC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SliderM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.PanelSpot.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.PanelCmyk.SuspendLayout()
        Me.PanelRGB.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        CType(Me.SliderG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SliderR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SliderB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tlpKD
        '
        resources.ApplyResources(Me.tlpKD, "tlpKD")
        Me.tlpKD.Controls.Add(Me.ButtonX_Nowy, 3, 0)
        Me.tlpKD.Controls.Add(Me.ButtonX_Usun, 2, 0)
        Me.tlpKD.Controls.Add(Me.ButtonX_Zapisz, 1, 0)
        Me.tlpKD.Controls.Add(Me.CBox_ListaSpot, 0, 0)
        Me.tlpKD.Name = "tlpKD"
        '
        'ButtonX_Nowy
        '
        resources.ApplyResources(Me.ButtonX_Nowy, "ButtonX_Nowy")
        Me.ButtonX_Nowy.FlatAppearance.BorderSize = 0
        Me.ButtonX_Nowy.Image = My.Resources.Resources.CircleAdd16
        Me.ButtonX_Nowy.Name = "ButtonX_Nowy"
        Me.ButtonX_Nowy.UseVisualStyleBackColor = True
        '
        'ButtonX_Usun
        '
        resources.ApplyResources(Me.ButtonX_Usun, "ButtonX_Usun")
        Me.ButtonX_Usun.FlatAppearance.BorderSize = 0
        Me.ButtonX_Usun.Image = My.Resources.Resources.Delete16
        Me.ButtonX_Usun.Name = "ButtonX_Usun"
        Me.ButtonX_Usun.UseVisualStyleBackColor = True
        '
        'ButtonX_Zapisz
        '
        resources.ApplyResources(Me.ButtonX_Zapisz, "ButtonX_Zapisz")
        Me.ButtonX_Zapisz.FlatAppearance.BorderSize = 0
        Me.ButtonX_Zapisz.Image = My.Resources.Resources.Save16
        Me.ButtonX_Zapisz.Name = "ButtonX_Zapisz"
        Me.ButtonX_Zapisz.UseVisualStyleBackColor = True
        '
        'CBox_ListaSpot
        '
        resources.ApplyResources(Me.CBox_ListaSpot, "CBox_ListaSpot")
        Me.CBox_ListaSpot.FormattingEnabled = True
        Me.CBox_ListaSpot.Items.AddRange(New Object() {resources.GetString("CBox_ListaSpot.Items"), resources.GetString("CBox_ListaSpot.Items1"), resources.GetString("CBox_ListaSpot.Items2")})
        Me.CBox_ListaSpot.Name = "CBox_ListaSpot"
        '
        'TableLayoutPanel3
        '
        resources.ApplyResources(Me.TableLayoutPanel3, "TableLayoutPanel3")
        Me.TableLayoutPanel3.Controls.Add(Me.rb_CMYK, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.ViewerPasek, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.rb_ALL, 1, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.rb_SPOT, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.rb_RGB, 1, 1)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        '
        'rb_CMYK
        '
        resources.ApplyResources(Me.rb_CMYK, "rb_CMYK")
        Me.rb_CMYK.Name = "rb_CMYK"
        Me.rb_CMYK.TabStop = True
        Me.rb_CMYK.UseVisualStyleBackColor = True
        '
        'ViewerPasek
        '
        Me.ViewerPasek.ActivePageBorderColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.ViewerPasek, "ViewerPasek")
        Me.ViewerPasek.BackColor = System.Drawing.Color.Transparent
        Me.ViewerPasek.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ViewerPasek.CacheRenderedPages = False
        Me.ViewerPasek.DefaultEllipseAnnotationBorderWidth = 1.0R
        Me.ViewerPasek.DefaultInkAnnotationWidth = 1.0R
        Me.ViewerPasek.DefaultRectangleAnnotationBorderWidth = 1.0R
        Me.ViewerPasek.Document = Me.PdfDocumentPasek
        Me.ViewerPasek.DownscaleLargeImages = False
        Me.ViewerPasek.EnableKeyboardScroll = False
        Me.ViewerPasek.EnableRepeatedKeys = False
        Me.ViewerPasek.MouseWheelScrollDelta = 3
        Me.ViewerPasek.Name = "ViewerPasek"
        Me.ViewerPasek.PageBorderColor = System.Drawing.Color.White
        Me.ViewerPasek.PageDisplayLayout = O2S.Components.PDFView4NET.PDFPageDisplayLayout.OneColumn
        Me.ViewerPasek.PageNumber = 0
        Me.ViewerPasek.RenderingProgressColor = System.Drawing.Color.Empty
        Me.ViewerPasek.RenderingProgressDisplay = O2S.Components.PDFView4NET.PDFRenderingProgressDisplayMode.None
        Me.ViewerPasek.RenderPageOnZoomOut = True
        Me.ViewerPasek.RequiredFormFieldHighlightColor = System.Drawing.Color.Empty
        Me.TableLayoutPanel3.SetRowSpan(Me.ViewerPasek, 4)
        Me.ViewerPasek.ScrollPosition = New System.Drawing.Point(0, 0)
        Me.ViewerPasek.ShowAnnotations = False
        Me.ViewerPasek.SubstituteFonts = Nothing
        Me.ViewerPasek.WorkMode = O2S.Components.PDFView4NET.UserInteractiveWorkMode.Pan
        Me.ViewerPasek.ZoomMode = O2S.Components.PDFView4NET.PDFZoomMode.ZoomToFit
        '
        'PdfDocumentPasek
        '
        Me.PdfDocumentPasek.Metadata = Nothing
        Me.PdfDocumentPasek.PageLayout = O2S.Components.PDFView4NET.PDFPageLayout.SinglePage
        Me.PdfDocumentPasek.PageMode = O2S.Components.PDFView4NET.PDFPageMode.UseNone
        Me.PdfDocumentPasek.PrerenderDocumentPages = True
        Me.PdfDocumentPasek.SerialNumber = "UAAAdWHKGbzE7LjY4LjE2NS4xNDGpp8+7c28XeKjwUeFrXBgmaBXEiEvFpg=="
        '
        'rb_ALL
        '
        resources.ApplyResources(Me.rb_ALL, "rb_ALL")
        Me.rb_ALL.Name = "rb_ALL"
        Me.rb_ALL.UseVisualStyleBackColor = True
        '
        'rb_SPOT
        '
        resources.ApplyResources(Me.rb_SPOT, "rb_SPOT")
        Me.rb_SPOT.Name = "rb_SPOT"
        Me.rb_SPOT.UseVisualStyleBackColor = True
        '
        'rb_RGB
        '
        resources.ApplyResources(Me.rb_RGB, "rb_RGB")
        Me.rb_RGB.Name = "rb_RGB"
        Me.rb_RGB.UseVisualStyleBackColor = True
        '
        'SliderTinta
        '
        resources.ApplyResources(Me.SliderTinta, "SliderTinta")
        Me.SliderTinta.LargeChange = 0
        Me.SliderTinta.Maximum = 100
        Me.SliderTinta.Name = "SliderTinta"
        Me.SliderTinta.Value = 100
        '
        'nudTinta
        '
        resources.ApplyResources(Me.nudTinta, "nudTinta")
        Me.nudTinta.Name = "nudTinta"
        Me.nudTinta.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'GradientLabel14
        '
        Me.GradientLabel14.BackgroundColor = New Syncfusion.Drawing.BrushInfo(Syncfusion.Drawing.GradientStyle.Vertical, System.Drawing.Color.Transparent, System.Drawing.Color.Transparent)
        Me.GradientLabel14.BeforeTouchSize = New System.Drawing.Size(382, 25)
        Me.GradientLabel14.BorderAppearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientLabel14.BorderSides = System.Windows.Forms.Border3DSide.Bottom
        resources.ApplyResources(Me.GradientLabel14, "GradientLabel14")
        Me.GradientLabel14.Name = "GradientLabel14"
        Me.GradientLabel14.ThemeName = "Office2007Black"
        '
        'TableLayoutPanel4
        '
        resources.ApplyResources(Me.TableLayoutPanel4, "TableLayoutPanel4")
        Me.TableLayoutPanel4.Controls.Add(Me.SliderTinta, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.nudTinta, 1, 0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        '
        'GradientLabel1
        '
        Me.GradientLabel1.BackgroundColor = New Syncfusion.Drawing.BrushInfo(Syncfusion.Drawing.GradientStyle.Vertical, System.Drawing.Color.Transparent, System.Drawing.Color.Transparent)
        Me.GradientLabel1.BeforeTouchSize = New System.Drawing.Size(382, 25)
        Me.GradientLabel1.BorderAppearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientLabel1.BorderSides = System.Windows.Forms.Border3DSide.Bottom
        resources.ApplyResources(Me.GradientLabel1, "GradientLabel1")
        Me.GradientLabel1.Name = "GradientLabel1"
        Me.GradientLabel1.ThemeName = "Office2007Black"
        '
        'GradientLabel2
        '
        Me.GradientLabel2.BackgroundColor = New Syncfusion.Drawing.BrushInfo(Syncfusion.Drawing.GradientStyle.Vertical, System.Drawing.Color.Transparent, System.Drawing.Color.Transparent)
        Me.GradientLabel2.BeforeTouchSize = New System.Drawing.Size(382, 25)
        Me.GradientLabel2.BorderAppearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientLabel2.BorderSides = System.Windows.Forms.Border3DSide.Bottom
        resources.ApplyResources(Me.GradientLabel2, "GradientLabel2")
        Me.GradientLabel2.Name = "GradientLabel2"
        Me.GradientLabel2.ThemeName = "Office2007Black"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.ForeColor = System.Drawing.Color.Gray
        Me.Label5.Name = "Label5"
        '
        'nudK
        '
        resources.ApplyResources(Me.nudK, "nudK")
        Me.nudK.Name = "nudK"
        '
        'nudY
        '
        resources.ApplyResources(Me.nudY, "nudY")
        Me.nudY.Name = "nudY"
        '
        'nudM
        '
        resources.ApplyResources(Me.nudM, "nudM")
        Me.nudM.Name = "nudM"
        '
        'nudC
        '
        resources.ApplyResources(Me.nudC, "nudC")
        Me.nudC.Name = "nudC"
        '
        'BtnKasujK
        '
        Me.BtnKasujK.FlatAppearance.BorderSize = 0
        resources.ApplyResources(Me.BtnKasujK, "BtnKasujK")
        Me.BtnKasujK.Image = My.Resources.Resources.Delete16
        Me.BtnKasujK.Name = "BtnKasujK"
        Me.BtnKasujK.UseVisualStyleBackColor = True
        '
        'BtnKasujY
        '
        Me.BtnKasujY.FlatAppearance.BorderSize = 0
        resources.ApplyResources(Me.BtnKasujY, "BtnKasujY")
        Me.BtnKasujY.Image = My.Resources.Resources.Delete16
        Me.BtnKasujY.Name = "BtnKasujY"
        Me.BtnKasujY.UseVisualStyleBackColor = True
        '
        'BtnKasujM
        '
        Me.BtnKasujM.FlatAppearance.BorderSize = 0
        resources.ApplyResources(Me.BtnKasujM, "BtnKasujM")
        Me.BtnKasujM.Image = My.Resources.Resources.Delete16
        Me.BtnKasujM.Name = "BtnKasujM"
        Me.BtnKasujM.UseVisualStyleBackColor = True
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'SliderK
        '
        resources.ApplyResources(Me.SliderK, "SliderK")
        Me.SliderK.LargeChange = 0
        Me.SliderK.Maximum = 100
        Me.SliderK.Name = "SliderK"
        Me.SliderK.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'SliderY
        '
        resources.ApplyResources(Me.SliderY, "SliderY")
        Me.SliderY.LargeChange = 0
        Me.SliderY.Maximum = 100
        Me.SliderY.Name = "SliderY"
        Me.SliderY.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'SliderC
        '
        resources.ApplyResources(Me.SliderC, "SliderC")
        Me.SliderC.LargeChange = 0
        Me.SliderC.Maximum = 100
        Me.SliderC.Name = "SliderC"
        Me.SliderC.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'SliderM
        '
        resources.ApplyResources(Me.SliderM, "SliderM")
        Me.SliderM.LargeChange = 0
        Me.SliderM.Maximum = 100
        Me.SliderM.Name = "SliderM"
        Me.SliderM.TickStyle = System.Windows.Forms.TickStyle.None
        ' Moved here from rb_CMYK's block: its CheckedChanged handler sets SliderK.Value = 100, which Mono's
        ' TrackBar refuses before Maximum = 100 is set (.NET defers the check until EndInit).
        Me.rb_CMYK.Checked = True
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'BtnKasujC
        '
        Me.BtnKasujC.FlatAppearance.BorderSize = 0
        resources.ApplyResources(Me.BtnKasujC, "BtnKasujC")
        Me.BtnKasujC.Image = My.Resources.Resources.Delete16
        Me.BtnKasujC.Name = "BtnKasujC"
        Me.BtnKasujC.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.BtnKasujC, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.SliderM, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.SliderC, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.SliderY, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.SliderK, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.BtnKasujM, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.BtnKasujY, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.BtnKasujK, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.nudC, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.nudM, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.nudY, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.nudK, 3, 3)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'GradientLabel3
        '
        Me.GradientLabel3.BackgroundColor = New Syncfusion.Drawing.BrushInfo(Syncfusion.Drawing.GradientStyle.Vertical, System.Drawing.Color.Transparent, System.Drawing.Color.Transparent)
        Me.GradientLabel3.BeforeTouchSize = New System.Drawing.Size(382, 25)
        Me.GradientLabel3.BorderAppearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientLabel3.BorderSides = System.Windows.Forms.Border3DSide.Bottom
        resources.ApplyResources(Me.GradientLabel3, "GradientLabel3")
        Me.GradientLabel3.Name = "GradientLabel3"
        Me.GradientLabel3.ThemeName = "Office2007Black"
        '
        'ButtonAnuluj2
        '
        Me.ButtonAnuluj2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        resources.ApplyResources(Me.ButtonAnuluj2, "ButtonAnuluj2")
        Me.ButtonAnuluj2.Name = "ButtonAnuluj2"
        Me.ButtonAnuluj2.UseVisualStyleBackColor = True
        '
        'ButtonOK
        '
        resources.ApplyResources(Me.ButtonOK, "ButtonOK")
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.UseVisualStyleBackColor = True
        '
        'PanelSpot
        '
        Me.PanelSpot.Controls.Add(Me.TableLayoutPanel4)
        Me.PanelSpot.Controls.Add(Me.GradientLabel1)
        Me.PanelSpot.Controls.Add(Me.Label5)
        Me.PanelSpot.Controls.Add(Me.tlpKD)
        Me.PanelSpot.Controls.Add(Me.GradientLabel3)
        resources.ApplyResources(Me.PanelSpot, "PanelSpot")
        Me.PanelSpot.Name = "PanelSpot"
        '
        'TableLayoutPanel2
        '
        resources.ApplyResources(Me.TableLayoutPanel2, "TableLayoutPanel2")
        Me.TableLayoutPanel2.Controls.Add(Me.ButtonAnuluj2, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.ButtonOK, 1, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        '
        'PanelCmyk
        '
        Me.PanelCmyk.Controls.Add(Me.TableLayoutPanel1)
        Me.PanelCmyk.Controls.Add(Me.GradientLabel2)
        resources.ApplyResources(Me.PanelCmyk, "PanelCmyk")
        Me.PanelCmyk.Name = "PanelCmyk"
        '
        'PanelRGB
        '
        Me.PanelRGB.Controls.Add(Me.TableLayoutPanel5)
        Me.PanelRGB.Controls.Add(Me.GradientLabel4)
        resources.ApplyResources(Me.PanelRGB, "PanelRGB")
        Me.PanelRGB.Name = "PanelRGB"
        '
        'TableLayoutPanel5
        '
        resources.ApplyResources(Me.TableLayoutPanel5, "TableLayoutPanel5")
        Me.TableLayoutPanel5.Controls.Add(Me.Button1, 2, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Label6, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.SliderG, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.SliderR, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.SliderB, 0, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.Label7, 1, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.Label8, 1, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.Button2, 2, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.Button3, 2, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.nudR, 3, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.nudG, 3, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.nudB, 3, 2)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        '
        'Button1
        '
        Me.Button1.FlatAppearance.BorderSize = 0
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Image = My.Resources.Resources.Delete16
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'SliderG
        '
        resources.ApplyResources(Me.SliderG, "SliderG")
        Me.SliderG.LargeChange = 0
        Me.SliderG.Maximum = 255
        Me.SliderG.Name = "SliderG"
        Me.SliderG.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'SliderR
        '
        resources.ApplyResources(Me.SliderR, "SliderR")
        Me.SliderR.LargeChange = 0
        Me.SliderR.Maximum = 255
        Me.SliderR.Name = "SliderR"
        Me.SliderR.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'SliderB
        '
        resources.ApplyResources(Me.SliderB, "SliderB")
        Me.SliderB.LargeChange = 0
        Me.SliderB.Maximum = 255
        Me.SliderB.Name = "SliderB"
        Me.SliderB.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'Button2
        '
        Me.Button2.FlatAppearance.BorderSize = 0
        resources.ApplyResources(Me.Button2, "Button2")
        Me.Button2.Image = My.Resources.Resources.Delete16
        Me.Button2.Name = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.FlatAppearance.BorderSize = 0
        resources.ApplyResources(Me.Button3, "Button3")
        Me.Button3.Image = My.Resources.Resources.Delete16
        Me.Button3.Name = "Button3"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'nudR
        '
        resources.ApplyResources(Me.nudR, "nudR")
        Me.nudR.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudR.Name = "nudR"
        '
        'nudG
        '
        resources.ApplyResources(Me.nudG, "nudG")
        Me.nudG.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudG.Name = "nudG"
        '
        'nudB
        '
        resources.ApplyResources(Me.nudB, "nudB")
        Me.nudB.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudB.Name = "nudB"
        '
        'GradientLabel4
        '
        Me.GradientLabel4.BackgroundColor = New Syncfusion.Drawing.BrushInfo(Syncfusion.Drawing.GradientStyle.Vertical, System.Drawing.Color.Transparent, System.Drawing.Color.Transparent)
        Me.GradientLabel4.BeforeTouchSize = New System.Drawing.Size(382, 25)
        Me.GradientLabel4.BorderAppearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientLabel4.BorderSides = System.Windows.Forms.Border3DSide.Bottom
        resources.ApplyResources(Me.GradientLabel4, "GradientLabel4")
        Me.GradientLabel4.Name = "GradientLabel4"
        Me.GradientLabel4.ThemeName = "Office2007Black"
        '
        'Form_Kolor
        '
        Me.AcceptButton = Me.ButtonOK
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.ButtonAnuluj2
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.PanelRGB)
        Me.Controls.Add(Me.PanelCmyk)
        Me.Controls.Add(Me.PanelSpot)
        Me.Controls.Add(Me.TableLayoutPanel3)
        Me.Controls.Add(Me.GradientLabel14)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_Kolor"
        Me.ShowInTaskbar = False
        Me.tlpKD.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        CType(Me.SliderTinta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTinta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        CType(Me.nudK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SliderK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SliderY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SliderC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SliderM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.PanelSpot.ResumeLayout(False)
        Me.PanelSpot.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.PanelCmyk.ResumeLayout(False)
        Me.PanelRGB.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        CType(Me.SliderG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SliderR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SliderB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents tlpKD As TableLayoutPanel
    Friend WithEvents rb_SPOT As RadioButton
    Friend WithEvents rb_CMYK As RadioButton
    Friend WithEvents SliderTinta As TrackBar
    Friend WithEvents nudTinta As NumericUpDown
    Friend WithEvents GradientLabel14 As Syncfusion.Windows.Forms.Tools.GradientLabel
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
    Friend WithEvents GradientLabel1 As Syncfusion.Windows.Forms.Tools.GradientLabel
    Friend WithEvents GradientLabel2 As Syncfusion.Windows.Forms.Tools.GradientLabel
    Friend WithEvents Label5 As Label
    Friend WithEvents nudK As NumericUpDown
    Friend WithEvents nudY As NumericUpDown
    Friend WithEvents nudM As NumericUpDown
    Friend WithEvents nudC As NumericUpDown
    Friend WithEvents BtnKasujK As Button
    Friend WithEvents BtnKasujY As Button
    Friend WithEvents BtnKasujM As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents SliderK As TrackBar
    Friend WithEvents SliderY As TrackBar
    Friend WithEvents SliderC As TrackBar
    Friend WithEvents SliderM As TrackBar
    Friend WithEvents Label1 As Label
    Friend WithEvents BtnKasujC As Button
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents GradientLabel3 As Syncfusion.Windows.Forms.Tools.GradientLabel
    Friend WithEvents CBox_ListaSpot As ComboBox
    Friend WithEvents ButtonX_Nowy As Button
    Friend WithEvents ButtonX_Usun As Button
    Friend WithEvents ButtonX_Zapisz As Button
    Friend WithEvents ButtonAnuluj2 As Button
    Friend WithEvents ButtonOK As Button
    Friend WithEvents PanelSpot As Panel
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents rb_ALL As RadioButton
    Friend WithEvents PanelCmyk As Panel
    Friend WithEvents ViewerPasek As O2S.Components.PDFView4NET.PDFPageView
    Friend WithEvents PdfDocumentPasek As O2S.Components.PDFView4NET.PDFDocument
    Friend WithEvents rb_RGB As RadioButton
    Friend WithEvents PanelRGB As Panel
    Friend WithEvents TableLayoutPanel5 As TableLayoutPanel
    Friend WithEvents Button1 As Button
    Friend WithEvents Label6 As Label
    Friend WithEvents SliderG As TrackBar
    Friend WithEvents SliderR As TrackBar
    Friend WithEvents SliderB As TrackBar
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Button2 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents nudR As NumericUpDown
    Friend WithEvents nudG As NumericUpDown
    Friend WithEvents nudB As NumericUpDown
    Friend WithEvents GradientLabel4 As Syncfusion.Windows.Forms.Tools.GradientLabel
End Class
End Namespace
