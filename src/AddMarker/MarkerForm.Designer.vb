Namespace AddMarker
Partial Class MarkerForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'UWAGA: następująca procedura jest wymagana przez Projektanta okien formularzy
    'Możesz to modyfikować, używając Projektanta okien formularzy.  
    'Nie należy modyfikować za pomocą edytora kodu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MarkerForm))
        Me.Toolstripitem1 = New Syncfusion.Windows.Forms.Tools.toolstripitem()
        Me.Toolstripitem2 = New Syncfusion.Windows.Forms.Tools.toolstripitem()
        Me.Toolstripitem3 = New Syncfusion.Windows.Forms.Tools.toolstripitem()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.nit_LiczbaOsXPrawaC = New System.Windows.Forms.NumericUpDown()
        Me.nit_LiczbaOsXLewaC = New System.Windows.Forms.NumericUpDown()
        Me.nst_WielkoscC = New System.Windows.Forms.NumericUpDown()
        Me.nst_GruboscD = New System.Windows.Forms.NumericUpDown()
        Me.nit_LiczbaOsXPrawaE = New System.Windows.Forms.NumericUpDown()
        Me.nit_LiczbaOsXLewaE = New System.Windows.Forms.NumericUpDown()
        Me.nst_SrednicaE = New System.Windows.Forms.NumericUpDown()
        Me.nit_LiczbaOsXPrawaB = New System.Windows.Forms.NumericUpDown()
        Me.nit_LiczbaOsXLewaB = New System.Windows.Forms.NumericUpDown()
        Me.nst_DlugoscB = New System.Windows.Forms.NumericUpDown()
        Me.nst_GruboscB = New System.Windows.Forms.NumericUpDown()
        Me.nit_LiczbaOsXPrawaA = New System.Windows.Forms.NumericUpDown()
        Me.nit_LiczbaOsXLewaA = New System.Windows.Forms.NumericUpDown()
        Me.TableLayoutPanel855 = New System.Windows.Forms.TableLayoutPanel()
        Me.cmt_MarkeryPosrednieA = New System.Windows.Forms.ComboBox()
        Me.nst_DlugoscA = New System.Windows.Forms.NumericUpDown()
        Me.nst_GruboscA = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmt_MarkerStronyA = New System.Windows.Forms.ComboBox()
        Me.TableLayoutPanel19 = New System.Windows.Forms.TableLayoutPanel()
        Me.nst_MPDFP = New System.Windows.Forms.NumericUpDown()
        Me.GradientLabel12 = New Syncfusion.Windows.Forms.Tools.GradientLabel()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.Viewer = New ceTe.DynamicPDF.Viewer.PdfViewer()
        Me.tlp_ZoomViewer = New System.Windows.Forms.TableLayoutPanel()
        Me.cbf_TloPrzegladarki = New Syncfusion.Windows.Forms.Tools.CheckBoxAdv()
        Me.btn_WorkMode = New Syncfusion.Windows.Forms.Tools.CheckBoxAdv()
        Me.btn_PaskiPrzewijania = New Syncfusion.Windows.Forms.Tools.CheckBoxAdv()
        Me.btn_SIATKA = New Syncfusion.Windows.Forms.Tools.CheckBoxAdv()
        Me.btn_Lupka = New Syncfusion.Windows.Forms.Tools.CheckBoxAdv()
        Me.cbt_PreviewTrue = New Syncfusion.Windows.Forms.Tools.CheckBoxAdv()
        Me.Lbl_IloscStron = New System.Windows.Forms.Label()
        Me.nud_Filepage = New System.Windows.Forms.NumericUpDown()
        Me.btn_ZoomMinus30 = New Syncfusion.Windows.Forms.Tools.RadioButtonAdv()
        Me.btn_ZoomPlus30 = New Syncfusion.Windows.Forms.Tools.RadioButtonAdv()
        Me.btn_Zoom100 = New Syncfusion.Windows.Forms.Tools.RadioButtonAdv()
        Me.btn_ViewerWysokosc = New Syncfusion.Windows.Forms.Tools.RadioButtonAdv()
        Me.btn_ViewerSzerokosc = New Syncfusion.Windows.Forms.Tools.RadioButtonAdv()
        Me.btn_ViewerFit = New Syncfusion.Windows.Forms.Tools.RadioButtonAdv()
        Me.GroupBar1 = New Syncfusion.Windows.Forms.Tools.GroupBar()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.ButtonAktywacja = New System.Windows.Forms.Button()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.ButtonProgram = New System.Windows.Forms.Button()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.ButtonFolder = New System.Windows.Forms.Button()
        Me.cbf_Linearyzacja = New System.Windows.Forms.CheckBox()
        Me.tlp_Centrowanie = New System.Windows.Forms.TableLayoutPanel()
        Me.nst_CentrujSzerokosc = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.nst_CentrujWysokosc = New System.Windows.Forms.NumericUpDown()
        Me.cbt_CentrujNaStronie = New System.Windows.Forms.CheckBox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.tlp_Skalowanie = New System.Windows.Forms.TableLayoutPanel()
        Me.nud_ProcentWysokosc = New System.Windows.Forms.NumericUpDown()
        Me.nud_ProcentSzerokosc = New System.Windows.Forms.NumericUpDown()
        Me.nst_WysokoscWartosc = New System.Windows.Forms.NumericUpDown()
        Me.nst_SzerokoscWartosc = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.L3 = New System.Windows.Forms.Label()
        Me.L4 = New System.Windows.Forms.Label()
        Me.L5 = New System.Windows.Forms.Label()
        Me.L6 = New System.Windows.Forms.Label()
        Me.glbl_SzerWys = New Syncfusion.Windows.Forms.Tools.GradientLabel()
        Me.tlp_SposobSkalowania = New System.Windows.Forms.TableLayoutPanel()
        Me.rbf_SkalowanieSzerWys000 = New System.Windows.Forms.RadioButton()
        Me.rbf_SkalowanieSzerWys001 = New System.Windows.Forms.RadioButton()
        Me.rbf_SkalowanieSzerWys002 = New System.Windows.Forms.RadioButton()
        Me.glbl_Skalowanie2 = New Syncfusion.Windows.Forms.Tools.GradientLabel()
        Me.TableLayoutPanel20 = New System.Windows.Forms.TableLayoutPanel()
        Me.rbt_MetodaSkalowania002 = New System.Windows.Forms.RadioButton()
        Me.rbt_MetodaSkalowania001 = New System.Windows.Forms.RadioButton()
        Me.rbt_MetodaSkalowania000 = New System.Windows.Forms.RadioButton()
        Me.GradientLabel1 = New Syncfusion.Windows.Forms.Tools.GradientLabel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.bkt_00_MarkerKolor = New System.Windows.Forms.Button()
        Me.TabControlAdv1 = New Syncfusion.Windows.Forms.Tools.TabControlAdv()
        Me.TabPageAdv1 = New Syncfusion.Windows.Forms.Tools.TabPageAdv()
        Me.GradientLabel4 = New Syncfusion.Windows.Forms.Tools.GradientLabel()
        Me.TabPageAdv3 = New Syncfusion.Windows.Forms.Tools.TabPageAdv()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.cmt_MarkeryPosrednieB = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cmt_MarkerStronyB = New System.Windows.Forms.ComboBox()
        Me.GradientLabel5 = New Syncfusion.Windows.Forms.Tools.GradientLabel()
        Me.TabPageAdv2 = New Syncfusion.Windows.Forms.Tools.TabPageAdv()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.cmt_MarkerStronyC = New System.Windows.Forms.ComboBox()
        Me.GradientLabel6 = New Syncfusion.Windows.Forms.Tools.GradientLabel()
        Me.TabPageAdv4 = New Syncfusion.Windows.Forms.Tools.TabPageAdv()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.cmt_MarkerStronyD = New System.Windows.Forms.ComboBox()
        Me.GradientLabel7 = New Syncfusion.Windows.Forms.Tools.GradientLabel()
        Me.TabPageAdv5 = New Syncfusion.Windows.Forms.Tools.TabPageAdv()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.cmt_MarkerStronyE = New System.Windows.Forms.ComboBox()
        Me.GradientLabel8 = New Syncfusion.Windows.Forms.Tools.GradientLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel25 = New System.Windows.Forms.TableLayoutPanel()
        Me.rbt_ObrotPlikuWejsciowego270 = New Syncfusion.Windows.Forms.Tools.RadioButtonAdv()
        Me.rbt_ObrotPlikuWejsciowego000 = New Syncfusion.Windows.Forms.Tools.RadioButtonAdv()
        Me.rbt_ObrotPlikuWejsciowego180 = New Syncfusion.Windows.Forms.Tools.RadioButtonAdv()
        Me.rbt_ObrotPlikuWejsciowego090 = New Syncfusion.Windows.Forms.Tools.RadioButtonAdv()
        Me.GradientLabel9 = New Syncfusion.Windows.Forms.Tools.GradientLabel()
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel()
        Me.rbt_KrawedzPodajaca003 = New Syncfusion.Windows.Forms.Tools.RadioButtonAdv()
        Me.rbt_KrawedzPodajaca000 = New Syncfusion.Windows.Forms.Tools.RadioButtonAdv()
        Me.rbt_KrawedzPodajaca002 = New Syncfusion.Windows.Forms.Tools.RadioButtonAdv()
        Me.rbt_KrawedzPodajaca001 = New Syncfusion.Windows.Forms.Tools.RadioButtonAdv()
        Me.GradientLabel10 = New Syncfusion.Windows.Forms.Tools.GradientLabel()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.nst_SzerokoscLK = New System.Windows.Forms.NumericUpDown()
        Me.cbt_LiniaKorekcyjna = New System.Windows.Forms.CheckBox()
        Me.lbl_nst_SzerokoscLK = New System.Windows.Forms.Label()
        Me.lbl_cmt_LKStrony = New System.Windows.Forms.Label()
        Me.cmt_LKStrony = New System.Windows.Forms.ComboBox()
        Me.nst_OdlegloscLK = New System.Windows.Forms.NumericUpDown()
        Me.lbl_nst_OdlegloscLK = New System.Windows.Forms.Label()
        Me.GroupBarItemKorekcyjna = New Syncfusion.Windows.Forms.Tools.GroupBarItem()
        Me.GroupBarItemSkalowanie = New Syncfusion.Windows.Forms.Tools.GroupBarItem()
        Me.GroupBarItemMarkery = New Syncfusion.Windows.Forms.Tools.GroupBarItem()
        Me.GroupBarItemOpcje = New Syncfusion.Windows.Forms.Tools.GroupBarItem()
        Me.ContextMenuPapier = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.MenuDodajPapier = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemUsunPapier = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripZapiszPapiery = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me._components)
        Me.aPanel1 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.ButtonX_Otworz = New System.Windows.Forms.Button()
        Me.ButtonX_Wykonaj = New System.Windows.Forms.Button()
        Me.aPanel2 = New System.Windows.Forms.Panel()
        Me.lbl_Podglad = New Syncfusion.Windows.Forms.Tools.GradientLabel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.Lbl_StatusLicencji = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lbl_Trial = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ProgressBarX2File = New Syncfusion.Windows.Forms.Tools.StatusStripProgressBar()
        Me.ProgressBarX2File_value = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ProgressBarX1Page = New Syncfusion.Windows.Forms.Tools.StatusStripProgressBar()
        Me.ProgressBarX1Page_value = New System.Windows.Forms.ToolStripStatusLabel()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        CType(Me.nit_LiczbaOsXPrawaC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nit_LiczbaOsXLewaC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nst_WielkoscC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nst_GruboscD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nit_LiczbaOsXPrawaE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nit_LiczbaOsXLewaE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nst_SrednicaE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nit_LiczbaOsXPrawaB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nit_LiczbaOsXLewaB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nst_DlugoscB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nst_GruboscB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nit_LiczbaOsXPrawaA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nit_LiczbaOsXLewaA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel855.SuspendLayout()
        CType(Me.nst_DlugoscA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nst_GruboscA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel19.SuspendLayout()
        CType(Me.nst_MPDFP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlp_ZoomViewer.SuspendLayout()
        CType(Me.cbf_TloPrzegladarki, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_WorkMode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_PaskiPrzewijania, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_SIATKA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Lupka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbt_PreviewTrue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Filepage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_ZoomMinus30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_ZoomPlus30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Zoom100, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_ViewerWysokosc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_ViewerSzerokosc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_ViewerFit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBar1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.tlp_Centrowanie.SuspendLayout()
        CType(Me.nst_CentrujSzerokosc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nst_CentrujWysokosc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        Me.tlp_Skalowanie.SuspendLayout()
        CType(Me.nud_ProcentWysokosc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_ProcentSzerokosc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nst_WysokoscWartosc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nst_SzerokoscWartosc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlp_SposobSkalowania.SuspendLayout()
        Me.TableLayoutPanel20.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.TabControlAdv1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlAdv1.SuspendLayout()
        Me.TabPageAdv1.SuspendLayout()
        Me.TabPageAdv3.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabPageAdv2.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TabPageAdv4.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TabPageAdv5.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel25.SuspendLayout()
        CType(Me.rbt_ObrotPlikuWejsciowego270, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rbt_ObrotPlikuWejsciowego000, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rbt_ObrotPlikuWejsciowego180, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rbt_ObrotPlikuWejsciowego090, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel9.SuspendLayout()
        CType(Me.rbt_KrawedzPodajaca003, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rbt_KrawedzPodajaca000, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rbt_KrawedzPodajaca002, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rbt_KrawedzPodajaca001, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel6.SuspendLayout()
        CType(Me.nst_SzerokoscLK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nst_OdlegloscLK, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuPapier.SuspendLayout()
        Me.aPanel1.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.aPanel2.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Toolstripitem1
        '
        Me.Toolstripitem1.Name = "Toolstripitem1"
        resources.ApplyResources(Me.Toolstripitem1, "Toolstripitem1")
        '
        'Toolstripitem2
        '
        Me.Toolstripitem2.Name = "Toolstripitem2"
        resources.ApplyResources(Me.Toolstripitem2, "Toolstripitem2")
        '
        'Toolstripitem3
        '
        Me.Toolstripitem3.Name = "Toolstripitem3"
        resources.ApplyResources(Me.Toolstripitem3, "Toolstripitem3")
        '
        'OpenFileDialog1
        '
        resources.ApplyResources(Me.OpenFileDialog1, "OpenFileDialog1")
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "PDF"
        resources.ApplyResources(Me.SaveFileDialog1, "SaveFileDialog1")
        '
        'nit_LiczbaOsXPrawaC
        '
        resources.ApplyResources(Me.nit_LiczbaOsXPrawaC, "nit_LiczbaOsXPrawaC")
        Me.nit_LiczbaOsXPrawaC.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nit_LiczbaOsXPrawaC.Name = "nit_LiczbaOsXPrawaC"
        Me.nit_LiczbaOsXPrawaC.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'nit_LiczbaOsXLewaC
        '
        Me.nit_LiczbaOsXLewaC.BackColor = System.Drawing.Color.White
        Me.nit_LiczbaOsXLewaC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.nit_LiczbaOsXLewaC, "nit_LiczbaOsXLewaC")
        Me.nit_LiczbaOsXLewaC.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nit_LiczbaOsXLewaC.Name = "nit_LiczbaOsXLewaC"
        Me.nit_LiczbaOsXLewaC.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'nst_WielkoscC
        '
        Me.nst_WielkoscC.DecimalPlaces = 1
        resources.ApplyResources(Me.nst_WielkoscC, "nst_WielkoscC")
        Me.nst_WielkoscC.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nst_WielkoscC.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nst_WielkoscC.Name = "nst_WielkoscC"
        Me.nst_WielkoscC.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'nst_GruboscD
        '
        Me.nst_GruboscD.DecimalPlaces = 1
        resources.ApplyResources(Me.nst_GruboscD, "nst_GruboscD")
        Me.nst_GruboscD.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nst_GruboscD.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nst_GruboscD.Name = "nst_GruboscD"
        Me.nst_GruboscD.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nit_LiczbaOsXPrawaE
        '
        resources.ApplyResources(Me.nit_LiczbaOsXPrawaE, "nit_LiczbaOsXPrawaE")
        Me.nit_LiczbaOsXPrawaE.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nit_LiczbaOsXPrawaE.Name = "nit_LiczbaOsXPrawaE"
        Me.nit_LiczbaOsXPrawaE.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'nit_LiczbaOsXLewaE
        '
        resources.ApplyResources(Me.nit_LiczbaOsXLewaE, "nit_LiczbaOsXLewaE")
        Me.nit_LiczbaOsXLewaE.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nit_LiczbaOsXLewaE.Name = "nit_LiczbaOsXLewaE"
        Me.nit_LiczbaOsXLewaE.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'nst_SrednicaE
        '
        Me.nst_SrednicaE.DecimalPlaces = 1
        resources.ApplyResources(Me.nst_SrednicaE, "nst_SrednicaE")
        Me.nst_SrednicaE.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nst_SrednicaE.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nst_SrednicaE.Name = "nst_SrednicaE"
        Me.nst_SrednicaE.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'nit_LiczbaOsXPrawaB
        '
        resources.ApplyResources(Me.nit_LiczbaOsXPrawaB, "nit_LiczbaOsXPrawaB")
        Me.nit_LiczbaOsXPrawaB.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nit_LiczbaOsXPrawaB.Name = "nit_LiczbaOsXPrawaB"
        Me.nit_LiczbaOsXPrawaB.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'nit_LiczbaOsXLewaB
        '
        resources.ApplyResources(Me.nit_LiczbaOsXLewaB, "nit_LiczbaOsXLewaB")
        Me.nit_LiczbaOsXLewaB.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nit_LiczbaOsXLewaB.Name = "nit_LiczbaOsXLewaB"
        Me.nit_LiczbaOsXLewaB.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'nst_DlugoscB
        '
        Me.nst_DlugoscB.DecimalPlaces = 1
        resources.ApplyResources(Me.nst_DlugoscB, "nst_DlugoscB")
        Me.nst_DlugoscB.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nst_DlugoscB.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nst_DlugoscB.Name = "nst_DlugoscB"
        Me.nst_DlugoscB.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'nst_GruboscB
        '
        Me.nst_GruboscB.DecimalPlaces = 1
        resources.ApplyResources(Me.nst_GruboscB, "nst_GruboscB")
        Me.nst_GruboscB.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nst_GruboscB.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nst_GruboscB.Name = "nst_GruboscB"
        Me.nst_GruboscB.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nit_LiczbaOsXPrawaA
        '
        resources.ApplyResources(Me.nit_LiczbaOsXPrawaA, "nit_LiczbaOsXPrawaA")
        Me.nit_LiczbaOsXPrawaA.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nit_LiczbaOsXPrawaA.Name = "nit_LiczbaOsXPrawaA"
        Me.nit_LiczbaOsXPrawaA.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'nit_LiczbaOsXLewaA
        '
        resources.ApplyResources(Me.nit_LiczbaOsXLewaA, "nit_LiczbaOsXLewaA")
        Me.nit_LiczbaOsXLewaA.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nit_LiczbaOsXLewaA.Name = "nit_LiczbaOsXLewaA"
        Me.nit_LiczbaOsXLewaA.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'TableLayoutPanel855
        '
        Me.TableLayoutPanel855.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.TableLayoutPanel855, "TableLayoutPanel855")
        Me.TableLayoutPanel855.Controls.Add(Me.cmt_MarkeryPosrednieA, 2, 5)
        Me.TableLayoutPanel855.Controls.Add(Me.nit_LiczbaOsXPrawaA, 3, 3)
        Me.TableLayoutPanel855.Controls.Add(Me.nst_DlugoscA, 3, 0)
        Me.TableLayoutPanel855.Controls.Add(Me.nit_LiczbaOsXLewaA, 3, 2)
        Me.TableLayoutPanel855.Controls.Add(Me.nst_GruboscA, 3, 1)
        Me.TableLayoutPanel855.Controls.Add(Me.Label3, 1, 0)
        Me.TableLayoutPanel855.Controls.Add(Me.Label4, 1, 1)
        Me.TableLayoutPanel855.Controls.Add(Me.Label5, 1, 2)
        Me.TableLayoutPanel855.Controls.Add(Me.Label6, 1, 3)
        Me.TableLayoutPanel855.Controls.Add(Me.Label8, 1, 4)
        Me.TableLayoutPanel855.Controls.Add(Me.Label9, 1, 5)
        Me.TableLayoutPanel855.Controls.Add(Me.cmt_MarkerStronyA, 2, 4)
        Me.TableLayoutPanel855.Name = "TableLayoutPanel855"
        '
        'cmt_MarkeryPosrednieA
        '
        Me.TableLayoutPanel855.SetColumnSpan(Me.cmt_MarkeryPosrednieA, 2)
        resources.ApplyResources(Me.cmt_MarkeryPosrednieA, "cmt_MarkeryPosrednieA")
        Me.cmt_MarkeryPosrednieA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmt_MarkeryPosrednieA.FormattingEnabled = True
        Me.cmt_MarkeryPosrednieA.Items.AddRange(New Object() {resources.GetString("cmt_MarkeryPosrednieA.Items"), resources.GetString("cmt_MarkeryPosrednieA.Items1")})
        Me.cmt_MarkeryPosrednieA.Name = "cmt_MarkeryPosrednieA"
        '
        'nst_DlugoscA
        '
        Me.nst_DlugoscA.DecimalPlaces = 1
        resources.ApplyResources(Me.nst_DlugoscA, "nst_DlugoscA")
        Me.nst_DlugoscA.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nst_DlugoscA.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nst_DlugoscA.Name = "nst_DlugoscA"
        Me.nst_DlugoscA.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'nst_GruboscA
        '
        Me.nst_GruboscA.DecimalPlaces = 1
        resources.ApplyResources(Me.nst_GruboscA, "nst_GruboscA")
        Me.nst_GruboscA.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nst_GruboscA.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nst_GruboscA.Name = "nst_GruboscA"
        Me.nst_GruboscA.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label3
        '
        Me.TableLayoutPanel855.SetColumnSpan(Me.Label3, 2)
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'Label4
        '
        Me.TableLayoutPanel855.SetColumnSpan(Me.Label4, 2)
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'Label5
        '
        Me.TableLayoutPanel855.SetColumnSpan(Me.Label5, 2)
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'Label6
        '
        Me.TableLayoutPanel855.SetColumnSpan(Me.Label6, 2)
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        '
        'cmt_MarkerStronyA
        '
        Me.TableLayoutPanel855.SetColumnSpan(Me.cmt_MarkerStronyA, 2)
        resources.ApplyResources(Me.cmt_MarkerStronyA, "cmt_MarkerStronyA")
        Me.cmt_MarkerStronyA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmt_MarkerStronyA.FormattingEnabled = True
        Me.cmt_MarkerStronyA.Items.AddRange(New Object() {resources.GetString("cmt_MarkerStronyA.Items"), resources.GetString("cmt_MarkerStronyA.Items1"), resources.GetString("cmt_MarkerStronyA.Items2")})
        Me.cmt_MarkerStronyA.Name = "cmt_MarkerStronyA"
        '
        'TableLayoutPanel19
        '
        resources.ApplyResources(Me.TableLayoutPanel19, "TableLayoutPanel19")
        Me.TableLayoutPanel19.Controls.Add(Me.nst_MPDFP, 1, 0)
        Me.TableLayoutPanel19.Controls.Add(Me.GradientLabel12, 0, 0)
        Me.TableLayoutPanel19.Name = "TableLayoutPanel19"
        '
        'nst_MPDFP
        '
        Me.nst_MPDFP.BackColor = System.Drawing.SystemColors.Window
        Me.nst_MPDFP.DecimalPlaces = 1
        resources.ApplyResources(Me.nst_MPDFP, "nst_MPDFP")
        Me.nst_MPDFP.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.nst_MPDFP.Minimum = New Decimal(New Integer() {1000000, 0, 0, -2147483648})
        Me.nst_MPDFP.Name = "nst_MPDFP"
        Me.nst_MPDFP.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'GradientLabel12
        '
        Me.GradientLabel12.BackgroundColor = New Syncfusion.Drawing.BrushInfo(Syncfusion.Drawing.GradientStyle.None, System.Drawing.Color.Transparent, System.Drawing.Color.Transparent)
        Me.GradientLabel12.BeforeTouchSize = New System.Drawing.Size(246, 25)
        Me.GradientLabel12.BorderAppearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientLabel12.BorderSides = System.Windows.Forms.Border3DSide.Bottom
        resources.ApplyResources(Me.GradientLabel12, "GradientLabel12")
        Me.GradientLabel12.Name = "GradientLabel12"
        Me.GradientLabel12.ThemeName = "Metro"
        '
        'Viewer
        '
        Me.Viewer.BackColor = System.Drawing.Color.Gainsboro
        Me.Viewer.DisplayUnit = ceTe.DynamicPDF.Viewer.Units.Centimeter
        resources.ApplyResources(Me.Viewer, "Viewer")
        Me.Viewer.FocusBorderColor = System.Drawing.Color.Transparent
        Me.Viewer.FocusBorderWidth = 0
        Me.Viewer.InitialOrientation = Nothing
        Me.Viewer.InitialPage = 1
        Me.Viewer.InitialPageMode = ceTe.DynamicPDF.Viewer.PageDisplayMode.SinglePage
        Me.Viewer.InitialVisibleNavigationPane = ceTe.DynamicPDF.Viewer.NavigationPane.None
        Me.Viewer.InitialZoomMode = ceTe.DynamicPDF.Viewer.Zoom.FixedPercentage
        Me.Viewer.InitialZoomPercent = Nothing
        Me.Viewer.Name = "Viewer"
        Me.Viewer.NavigationPanelWidth = 245
        Me.Viewer.PageColor = System.Drawing.Color.White
        Me.Viewer.RightToLeftText = Nothing
        Me.Viewer.ShowBookmarkIcon = False
        Me.Viewer.ShowHorizontalScrollbar = False
        Me.Viewer.ShowNavigationPanel = False
        Me.Viewer.ShowStatusBar = False
        Me.Viewer.ShowThumbnailIcon = False
        Me.Viewer.ShowToolbar = False
        Me.Viewer.ShowToolStrip = False
        Me.Viewer.ShowVerticalScrollbar = False
        Me.Viewer.TextSelectionColor = System.Drawing.Color.Empty
        Me.Viewer.VisibleNavigationPane = ceTe.DynamicPDF.Viewer.NavigationPane.None
        '
        'tlp_ZoomViewer
        '
        resources.ApplyResources(Me.tlp_ZoomViewer, "tlp_ZoomViewer")
        Me.tlp_ZoomViewer.Controls.Add(Me.cbf_TloPrzegladarki, 11, 0)
        Me.tlp_ZoomViewer.Controls.Add(Me.btn_WorkMode, 8, 0)
        Me.tlp_ZoomViewer.Controls.Add(Me.btn_PaskiPrzewijania, 12, 0)
        Me.tlp_ZoomViewer.Controls.Add(Me.btn_SIATKA, 10, 0)
        Me.tlp_ZoomViewer.Controls.Add(Me.btn_Lupka, 9, 0)
        Me.tlp_ZoomViewer.Controls.Add(Me.cbt_PreviewTrue, 13, 0)
        Me.tlp_ZoomViewer.Controls.Add(Me.Lbl_IloscStron, 0, 0)
        Me.tlp_ZoomViewer.Controls.Add(Me.nud_Filepage, 1, 0)
        Me.tlp_ZoomViewer.Controls.Add(Me.btn_ZoomMinus30, 7, 0)
        Me.tlp_ZoomViewer.Controls.Add(Me.btn_ZoomPlus30, 6, 0)
        Me.tlp_ZoomViewer.Controls.Add(Me.btn_Zoom100, 5, 0)
        Me.tlp_ZoomViewer.Controls.Add(Me.btn_ViewerWysokosc, 4, 0)
        Me.tlp_ZoomViewer.Controls.Add(Me.btn_ViewerSzerokosc, 3, 0)
        Me.tlp_ZoomViewer.Controls.Add(Me.btn_ViewerFit, 2, 0)
        Me.tlp_ZoomViewer.Name = "tlp_ZoomViewer"
        '
        'cbf_TloPrzegladarki
        '
        Me.cbf_TloPrzegladarki.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cbf_TloPrzegladarki.BeforeTouchSize = New System.Drawing.Size(34, 34)
        Me.cbf_TloPrzegladarki.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.cbf_TloPrzegladarki.CanApplyTheme = False
        Me.cbf_TloPrzegladarki.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cbf_TloPrzegladarki.CheckedImage = My.Resources.Resources.tło1
        Me.cbf_TloPrzegladarki.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.cbf_TloPrzegladarki, "cbf_TloPrzegladarki")
        Me.cbf_TloPrzegladarki.ForeColor = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(43, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.cbf_TloPrzegladarki.HotBorderColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.cbf_TloPrzegladarki.ImageCheckBox = True
        Me.cbf_TloPrzegladarki.ImageCheckBoxSize = New System.Drawing.Size(24, 24)
        Me.cbf_TloPrzegladarki.Name = "cbf_TloPrzegladarki"
        Me.cbf_TloPrzegladarki.ThemeName = "Metro"
        Me.ToolTip1.SetToolTip(Me.cbf_TloPrzegladarki, resources.GetString("cbf_TloPrzegladarki.ToolTip"))
        Me.cbf_TloPrzegladarki.UncheckedImage = My.Resources.Resources.tło2
        '
        'btn_WorkMode
        '
        Me.btn_WorkMode.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn_WorkMode.BeforeTouchSize = New System.Drawing.Size(34, 34)
        Me.btn_WorkMode.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.btn_WorkMode.CanApplyTheme = False
        Me.btn_WorkMode.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btn_WorkMode.CheckedImage = My.Resources.Resources.Hand
        Me.btn_WorkMode.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.btn_WorkMode, "btn_WorkMode")
        Me.btn_WorkMode.ForeColor = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(43, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.btn_WorkMode.HotBorderColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.btn_WorkMode.ImageCheckBox = True
        Me.btn_WorkMode.ImageCheckBoxSize = New System.Drawing.Size(24, 24)
        Me.btn_WorkMode.Name = "btn_WorkMode"
        Me.btn_WorkMode.ThemeName = "Metro"
        Me.ToolTip1.SetToolTip(Me.btn_WorkMode, resources.GetString("btn_WorkMode.ToolTip"))
        Me.btn_WorkMode.UncheckedImage = My.Resources.Resources.Hand
        '
        'btn_PaskiPrzewijania
        '
        Me.btn_PaskiPrzewijania.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn_PaskiPrzewijania.BeforeTouchSize = New System.Drawing.Size(34, 34)
        Me.btn_PaskiPrzewijania.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.btn_PaskiPrzewijania.CanApplyTheme = False
        Me.btn_PaskiPrzewijania.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btn_PaskiPrzewijania.CheckedImage = My.Resources.Resources.paski
        Me.btn_PaskiPrzewijania.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.btn_PaskiPrzewijania, "btn_PaskiPrzewijania")
        Me.btn_PaskiPrzewijania.ForeColor = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(43, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.btn_PaskiPrzewijania.HotBorderColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.btn_PaskiPrzewijania.ImageCheckBox = True
        Me.btn_PaskiPrzewijania.ImageCheckBoxSize = New System.Drawing.Size(24, 24)
        Me.btn_PaskiPrzewijania.Name = "btn_PaskiPrzewijania"
        Me.btn_PaskiPrzewijania.ThemeName = "Metro"
        Me.ToolTip1.SetToolTip(Me.btn_PaskiPrzewijania, resources.GetString("btn_PaskiPrzewijania.ToolTip"))
        Me.btn_PaskiPrzewijania.UncheckedImage = My.Resources.Resources.paski
        '
        'btn_SIATKA
        '
        Me.btn_SIATKA.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn_SIATKA.BeforeTouchSize = New System.Drawing.Size(34, 34)
        Me.btn_SIATKA.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.btn_SIATKA.CanApplyTheme = False
        Me.btn_SIATKA.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btn_SIATKA.CheckedImage = My.Resources.Resources.siatka
        Me.btn_SIATKA.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.btn_SIATKA, "btn_SIATKA")
        Me.btn_SIATKA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(43, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.btn_SIATKA.HotBorderColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.btn_SIATKA.ImageCheckBox = True
        Me.btn_SIATKA.ImageCheckBoxSize = New System.Drawing.Size(24, 24)
        Me.btn_SIATKA.Name = "btn_SIATKA"
        Me.btn_SIATKA.ThemeName = "Metro"
        Me.ToolTip1.SetToolTip(Me.btn_SIATKA, resources.GetString("btn_SIATKA.ToolTip"))
        Me.btn_SIATKA.UncheckedImage = My.Resources.Resources.siatka
        '
        'btn_Lupka
        '
        Me.btn_Lupka.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn_Lupka.BeforeTouchSize = New System.Drawing.Size(34, 34)
        Me.btn_Lupka.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.btn_Lupka.CanApplyTheme = False
        Me.btn_Lupka.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btn_Lupka.CheckedImage = CType(resources.GetObject("btn_Lupka.CheckedImage"), System.Drawing.Image)
        Me.btn_Lupka.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.btn_Lupka, "btn_Lupka")
        Me.btn_Lupka.ForeColor = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(43, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.btn_Lupka.HotBorderColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.btn_Lupka.ImageCheckBox = True
        Me.btn_Lupka.ImageCheckBoxSize = New System.Drawing.Size(24, 24)
        Me.btn_Lupka.Name = "btn_Lupka"
        Me.btn_Lupka.ThemeName = "Metro"
        Me.ToolTip1.SetToolTip(Me.btn_Lupka, resources.GetString("btn_Lupka.ToolTip"))
        Me.btn_Lupka.UncheckedImage = CType(resources.GetObject("btn_Lupka.UncheckedImage"), System.Drawing.Image)
        '
        'cbt_PreviewTrue
        '
        Me.cbt_PreviewTrue.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cbt_PreviewTrue.BeforeTouchSize = New System.Drawing.Size(34, 34)
        Me.cbt_PreviewTrue.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.cbt_PreviewTrue.CanApplyTheme = False
        Me.cbt_PreviewTrue.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cbt_PreviewTrue.Checked = True
        Me.cbt_PreviewTrue.CheckedImage = My.Resources.Resources.EyeIcon
        Me.cbt_PreviewTrue.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbt_PreviewTrue.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.cbt_PreviewTrue, "cbt_PreviewTrue")
        Me.cbt_PreviewTrue.ForeColor = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(43, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.cbt_PreviewTrue.HotBorderColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.cbt_PreviewTrue.ImageCheckBox = True
        Me.cbt_PreviewTrue.ImageCheckBoxSize = New System.Drawing.Size(24, 24)
        Me.cbt_PreviewTrue.Name = "cbt_PreviewTrue"
        Me.cbt_PreviewTrue.ThemeName = "Metro"
        Me.ToolTip1.SetToolTip(Me.cbt_PreviewTrue, resources.GetString("cbt_PreviewTrue.ToolTip"))
        Me.cbt_PreviewTrue.UncheckedImage = My.Resources.Resources.EyeIcon2
        '
        'Lbl_IloscStron
        '
        resources.ApplyResources(Me.Lbl_IloscStron, "Lbl_IloscStron")
        Me.Lbl_IloscStron.Name = "Lbl_IloscStron"
        '
        'nud_Filepage
        '
        resources.ApplyResources(Me.nud_Filepage, "nud_Filepage")
        Me.nud_Filepage.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.nud_Filepage.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nud_Filepage.Name = "nud_Filepage"
        Me.nud_Filepage.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'btn_ZoomMinus30
        '
        Me.btn_ZoomMinus30.BackColor = System.Drawing.Color.Gainsboro
        Me.btn_ZoomMinus30.BeforeTouchSize = New System.Drawing.Size(34, 34)
        Me.btn_ZoomMinus30.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btn_ZoomMinus30.CheckedImage = My.Resources.Resources.lupka_minus
        Me.btn_ZoomMinus30.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.btn_ZoomMinus30, "btn_ZoomMinus30")
        Me.btn_ZoomMinus30.ImageCheckBox = True
        Me.btn_ZoomMinus30.ImageCheckBoxSize = New System.Drawing.Size(24, 24)
        Me.btn_ZoomMinus30.MetroColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btn_ZoomMinus30.Name = "btn_ZoomMinus30"
        Me.ToolTip1.SetToolTip(Me.btn_ZoomMinus30, resources.GetString("btn_ZoomMinus30.ToolTip"))
        Me.btn_ZoomMinus30.UncheckedImage = My.Resources.Resources.lupka_minus
        '
        'btn_ZoomPlus30
        '
        Me.btn_ZoomPlus30.BackColor = System.Drawing.Color.Gainsboro
        Me.btn_ZoomPlus30.BeforeTouchSize = New System.Drawing.Size(34, 34)
        Me.btn_ZoomPlus30.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btn_ZoomPlus30.CheckedImage = My.Resources.Resources.lupka_plus
        Me.btn_ZoomPlus30.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.btn_ZoomPlus30, "btn_ZoomPlus30")
        Me.btn_ZoomPlus30.ImageCheckBox = True
        Me.btn_ZoomPlus30.ImageCheckBoxSize = New System.Drawing.Size(24, 24)
        Me.btn_ZoomPlus30.MetroColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btn_ZoomPlus30.Name = "btn_ZoomPlus30"
        Me.ToolTip1.SetToolTip(Me.btn_ZoomPlus30, resources.GetString("btn_ZoomPlus30.ToolTip"))
        Me.btn_ZoomPlus30.UncheckedImage = My.Resources.Resources.lupka_plus
        '
        'btn_Zoom100
        '
        Me.btn_Zoom100.BackColor = System.Drawing.Color.Gainsboro
        Me.btn_Zoom100.BeforeTouchSize = New System.Drawing.Size(34, 34)
        Me.btn_Zoom100.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btn_Zoom100.CheckedImage = My.Resources.Resources.ExtensionOneToOne
        Me.btn_Zoom100.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.btn_Zoom100, "btn_Zoom100")
        Me.btn_Zoom100.ImageCheckBox = True
        Me.btn_Zoom100.ImageCheckBoxSize = New System.Drawing.Size(24, 24)
        Me.btn_Zoom100.MetroColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btn_Zoom100.Name = "btn_Zoom100"
        Me.ToolTip1.SetToolTip(Me.btn_Zoom100, resources.GetString("btn_Zoom100.ToolTip"))
        Me.btn_Zoom100.UncheckedImage = My.Resources.Resources.ExtensionOneToOne
        '
        'btn_ViewerWysokosc
        '
        Me.btn_ViewerWysokosc.BackColor = System.Drawing.Color.Gainsboro
        Me.btn_ViewerWysokosc.BeforeTouchSize = New System.Drawing.Size(34, 34)
        Me.btn_ViewerWysokosc.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btn_ViewerWysokosc.CheckedImage = My.Resources.Resources.Extension2
        Me.btn_ViewerWysokosc.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.btn_ViewerWysokosc, "btn_ViewerWysokosc")
        Me.btn_ViewerWysokosc.ImageCheckBox = True
        Me.btn_ViewerWysokosc.ImageCheckBoxSize = New System.Drawing.Size(24, 24)
        Me.btn_ViewerWysokosc.MetroColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btn_ViewerWysokosc.Name = "btn_ViewerWysokosc"
        Me.ToolTip1.SetToolTip(Me.btn_ViewerWysokosc, resources.GetString("btn_ViewerWysokosc.ToolTip"))
        Me.btn_ViewerWysokosc.UncheckedImage = My.Resources.Resources.Extension2
        '
        'btn_ViewerSzerokosc
        '
        Me.btn_ViewerSzerokosc.BackColor = System.Drawing.Color.Gainsboro
        Me.btn_ViewerSzerokosc.BeforeTouchSize = New System.Drawing.Size(34, 34)
        Me.btn_ViewerSzerokosc.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btn_ViewerSzerokosc.CheckedImage = My.Resources.Resources.Extension1
        Me.btn_ViewerSzerokosc.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.btn_ViewerSzerokosc, "btn_ViewerSzerokosc")
        Me.btn_ViewerSzerokosc.ImageCheckBox = True
        Me.btn_ViewerSzerokosc.ImageCheckBoxSize = New System.Drawing.Size(24, 24)
        Me.btn_ViewerSzerokosc.MetroColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btn_ViewerSzerokosc.Name = "btn_ViewerSzerokosc"
        Me.ToolTip1.SetToolTip(Me.btn_ViewerSzerokosc, resources.GetString("btn_ViewerSzerokosc.ToolTip"))
        Me.btn_ViewerSzerokosc.UncheckedImage = My.Resources.Resources.Extension1
        '
        'btn_ViewerFit
        '
        Me.btn_ViewerFit.BackColor = System.Drawing.Color.Gainsboro
        Me.btn_ViewerFit.BeforeTouchSize = New System.Drawing.Size(34, 34)
        Me.btn_ViewerFit.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btn_ViewerFit.CheckedImage = My.Resources.Resources.Extension
        Me.btn_ViewerFit.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.btn_ViewerFit, "btn_ViewerFit")
        Me.btn_ViewerFit.ImageCheckBox = True
        Me.btn_ViewerFit.ImageCheckBoxSize = New System.Drawing.Size(24, 24)
        Me.btn_ViewerFit.MetroColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btn_ViewerFit.Name = "btn_ViewerFit"
        Me.ToolTip1.SetToolTip(Me.btn_ViewerFit, resources.GetString("btn_ViewerFit.ToolTip"))
        Me.btn_ViewerFit.UncheckedImage = My.Resources.Resources.Extension
        '
        'GroupBar1
        '
        Me.GroupBar1.AllowDrop = True
        Me.GroupBar1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.GroupBar1.BeforeTouchSize = New System.Drawing.Size(340, 591)
        Me.GroupBar1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.GroupBar1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GroupBar1.CollapseImage = CType(resources.GetObject("GroupBar1.CollapseImage"), System.Drawing.Image)
        Me.GroupBar1.Controls.Add(Me.Panel2)
        Me.GroupBar1.Controls.Add(Me.Panel8)
        Me.GroupBar1.Controls.Add(Me.Panel6)
        Me.GroupBar1.Controls.Add(Me.Panel1)
        resources.ApplyResources(Me.GroupBar1, "GroupBar1")
        Me.GroupBar1.ExpandButtonToolTip = Nothing
        Me.GroupBar1.ExpandImage = CType(resources.GetObject("GroupBar1.ExpandImage"), System.Drawing.Image)
        Me.GroupBar1.FlatLook = True
        Me.GroupBar1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.GroupBar1.GridOfficeScrollBars = Syncfusion.Windows.Forms.OfficeScrollBars.Metro
        Me.GroupBar1.GroupBarDropDownToolTip = Nothing
        Me.GroupBar1.GroupBarItems.AddRange(New Syncfusion.Windows.Forms.Tools.GroupBarItem() {Me.GroupBarItemKorekcyjna, Me.GroupBarItemSkalowanie, Me.GroupBarItemMarkery, Me.GroupBarItemOpcje})
        Me.GroupBar1.IndexOnVisibleItems = True
        Me.GroupBar1.MinimizeButtonToolTip = Nothing
        Me.GroupBar1.Name = "GroupBar1"
        Me.GroupBar1.NavigationPaneTooltip = Nothing
        Me.GroupBar1.Office2007Theme = CType(-1, Syncfusion.Windows.Forms.Office2007Theme)
        Me.GroupBar1.Office2010ScrollBarsColorScheme = CType(-1, Syncfusion.Windows.Forms.Office2010ColorScheme)
        Me.GroupBar1.PopupClientSize = New System.Drawing.Size(0, 0)
        Me.GroupBar1.SelectedItem = 3
        Me.GroupBar1.ShowNavigationPane = False
        Me.GroupBar1.SmartSizeBox = False
        Me.GroupBar1.Splittercolor = System.Drawing.Color.Red
        Me.GroupBar1.ThemeName = "Metro"
        Me.GroupBar1.ThemesEnabled = True
        Me.GroupBar1.ThemeStyle.BorderThickness = 2
        Me.GroupBar1.ThemeStyle.CollapsedViewStyle.SelectedBackColor = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.GroupBar1.ThemeStyle.ItemStyle.BorderThickness = 2
        Me.GroupBar1.ThemeStyle.ItemStyle.SelectedBackColor = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.GroupBar1.ThemeStyle.ItemStyle.SelectedForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.GroupBar1.ThemeStyle.StackedViewStyle.CollapsedItemsPanelBackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GroupBar1.ThemeStyle.StackedViewStyle.HeaderBackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GroupBar1.VisualStyle = Syncfusion.Windows.Forms.VisualStyle.Metro
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel5)
        Me.Panel2.Controls.Add(Me.ButtonAktywacja)
        Me.Panel2.Controls.Add(Me.Panel12)
        Me.Panel2.Controls.Add(Me.Button1)
        Me.Panel2.Controls.Add(Me.Panel10)
        Me.Panel2.Controls.Add(Me.ButtonProgram)
        Me.Panel2.Controls.Add(Me.Panel11)
        Me.Panel2.Controls.Add(Me.ButtonSave)
        Me.Panel2.Controls.Add(Me.Panel7)
        Me.Panel2.Controls.Add(Me.ButtonFolder)
        Me.Panel2.Controls.Add(Me.cbf_Linearyzacja)
        Me.Panel2.Controls.Add(Me.CheckBox1)
        Me.Panel2.Controls.Add(Me.tlp_Centrowanie)
        Me.Panel2.Controls.Add(Me.cbt_CentrujNaStronie)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Name = "Panel2"
        '
        'Panel5
        '
        resources.ApplyResources(Me.Panel5, "Panel5")
        Me.Panel5.Name = "Panel5"
        '
        'ButtonAktywacja
        '
        resources.ApplyResources(Me.ButtonAktywacja, "ButtonAktywacja")
        Me.ButtonAktywacja.Image = My.Resources.Resources.ActivationBitmap
        Me.ButtonAktywacja.Name = "ButtonAktywacja"
        Me.ButtonAktywacja.UseVisualStyleBackColor = True
        '
        'Panel12
        '
        resources.ApplyResources(Me.Panel12, "Panel12")
        Me.Panel12.Name = "Panel12"
        '
        'Button1
        '
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Image = My.Resources.Resources.ustawienia
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Panel10
        '
        resources.ApplyResources(Me.Panel10, "Panel10")
        Me.Panel10.Name = "Panel10"
        '
        'ButtonProgram
        '
        resources.ApplyResources(Me.ButtonProgram, "ButtonProgram")
        Me.ButtonProgram.Image = My.Resources.Resources.info
        Me.ButtonProgram.Name = "ButtonProgram"
        Me.ButtonProgram.UseVisualStyleBackColor = True
        '
        'Panel11
        '
        resources.ApplyResources(Me.Panel11, "Panel11")
        Me.Panel11.Name = "Panel11"
        '
        'ButtonSave
        '
        resources.ApplyResources(Me.ButtonSave, "ButtonSave")
        Me.ButtonSave.Image = My.Resources.Resources.ustawienia_zapisz
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        resources.ApplyResources(Me.Panel7, "Panel7")
        Me.Panel7.Name = "Panel7"
        '
        'ButtonFolder
        '
        resources.ApplyResources(Me.ButtonFolder, "ButtonFolder")
        Me.ButtonFolder.Image = My.Resources.Resources.folder
        Me.ButtonFolder.Name = "ButtonFolder"
        Me.ButtonFolder.UseVisualStyleBackColor = True
        '
        'cbf_Linearyzacja
        '
        resources.ApplyResources(Me.cbf_Linearyzacja, "cbf_Linearyzacja")
        Me.cbf_Linearyzacja.Name = "cbf_Linearyzacja"
        Me.cbf_Linearyzacja.UseVisualStyleBackColor = True
        '
        'tlp_Centrowanie
        '
        resources.ApplyResources(Me.tlp_Centrowanie, "tlp_Centrowanie")
        Me.tlp_Centrowanie.Controls.Add(Me.nst_CentrujSzerokosc, 3, 0)
        Me.tlp_Centrowanie.Controls.Add(Me.Label7, 1, 0)
        Me.tlp_Centrowanie.Controls.Add(Me.Label21, 4, 0)
        Me.tlp_Centrowanie.Controls.Add(Me.nst_CentrujWysokosc, 5, 0)
        Me.tlp_Centrowanie.Name = "tlp_Centrowanie"
        '
        'nst_CentrujSzerokosc
        '
        Me.nst_CentrujSzerokosc.DecimalPlaces = 1
        resources.ApplyResources(Me.nst_CentrujSzerokosc, "nst_CentrujSzerokosc")
        Me.nst_CentrujSzerokosc.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nst_CentrujSzerokosc.Maximum = New Decimal(New Integer() {500000, 0, 0, 0})
        Me.nst_CentrujSzerokosc.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nst_CentrujSzerokosc.Name = "nst_CentrujSzerokosc"
        Me.nst_CentrujSzerokosc.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'Label21
        '
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.Name = "Label21"
        '
        'nst_CentrujWysokosc
        '
        Me.nst_CentrujWysokosc.DecimalPlaces = 1
        resources.ApplyResources(Me.nst_CentrujWysokosc, "nst_CentrujWysokosc")
        Me.nst_CentrujWysokosc.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nst_CentrujWysokosc.Maximum = New Decimal(New Integer() {500000, 0, 0, 0})
        Me.nst_CentrujWysokosc.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nst_CentrujWysokosc.Name = "nst_CentrujWysokosc"
        Me.nst_CentrujWysokosc.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'cbt_CentrujNaStronie
        '
        resources.ApplyResources(Me.cbt_CentrujNaStronie, "cbt_CentrujNaStronie")
        Me.cbt_CentrujNaStronie.Name = "cbt_CentrujNaStronie"
        Me.cbt_CentrujNaStronie.UseVisualStyleBackColor = True
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.tlp_Skalowanie)
        Me.Panel8.Controls.Add(Me.glbl_SzerWys)
        Me.Panel8.Controls.Add(Me.tlp_SposobSkalowania)
        Me.Panel8.Controls.Add(Me.glbl_Skalowanie2)
        Me.Panel8.Controls.Add(Me.TableLayoutPanel20)
        Me.Panel8.Controls.Add(Me.GradientLabel1)
        resources.ApplyResources(Me.Panel8, "Panel8")
        Me.Panel8.Name = "Panel8"
        '
        'tlp_Skalowanie
        '
        resources.ApplyResources(Me.tlp_Skalowanie, "tlp_Skalowanie")
        Me.tlp_Skalowanie.Controls.Add(Me.nud_ProcentWysokosc, 5, 1)
        Me.tlp_Skalowanie.Controls.Add(Me.nud_ProcentSzerokosc, 5, 0)
        Me.tlp_Skalowanie.Controls.Add(Me.nst_WysokoscWartosc, 3, 1)
        Me.tlp_Skalowanie.Controls.Add(Me.nst_SzerokoscWartosc, 3, 0)
        Me.tlp_Skalowanie.Controls.Add(Me.Label1, 1, 0)
        Me.tlp_Skalowanie.Controls.Add(Me.Label2, 1, 1)
        Me.tlp_Skalowanie.Controls.Add(Me.L3, 4, 0)
        Me.tlp_Skalowanie.Controls.Add(Me.L4, 4, 1)
        Me.tlp_Skalowanie.Controls.Add(Me.L5, 6, 0)
        Me.tlp_Skalowanie.Controls.Add(Me.L6, 6, 1)
        Me.tlp_Skalowanie.Name = "tlp_Skalowanie"
        '
        'nud_ProcentWysokosc
        '
        Me.nud_ProcentWysokosc.DecimalPlaces = 1
        resources.ApplyResources(Me.nud_ProcentWysokosc, "nud_ProcentWysokosc")
        Me.nud_ProcentWysokosc.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nud_ProcentWysokosc.Maximum = New Decimal(New Integer() {500000, 0, 0, 0})
        Me.nud_ProcentWysokosc.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nud_ProcentWysokosc.Name = "nud_ProcentWysokosc"
        Me.nud_ProcentWysokosc.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'nud_ProcentSzerokosc
        '
        Me.nud_ProcentSzerokosc.DecimalPlaces = 1
        resources.ApplyResources(Me.nud_ProcentSzerokosc, "nud_ProcentSzerokosc")
        Me.nud_ProcentSzerokosc.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nud_ProcentSzerokosc.Maximum = New Decimal(New Integer() {500000, 0, 0, 0})
        Me.nud_ProcentSzerokosc.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nud_ProcentSzerokosc.Name = "nud_ProcentSzerokosc"
        Me.nud_ProcentSzerokosc.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'nst_WysokoscWartosc
        '
        Me.nst_WysokoscWartosc.DecimalPlaces = 1
        resources.ApplyResources(Me.nst_WysokoscWartosc, "nst_WysokoscWartosc")
        Me.nst_WysokoscWartosc.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nst_WysokoscWartosc.Maximum = New Decimal(New Integer() {500000, 0, 0, 0})
        Me.nst_WysokoscWartosc.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nst_WysokoscWartosc.Name = "nst_WysokoscWartosc"
        Me.nst_WysokoscWartosc.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nst_SzerokoscWartosc
        '
        Me.nst_SzerokoscWartosc.DecimalPlaces = 1
        resources.ApplyResources(Me.nst_SzerokoscWartosc, "nst_SzerokoscWartosc")
        Me.nst_SzerokoscWartosc.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nst_SzerokoscWartosc.Maximum = New Decimal(New Integer() {500000, 0, 0, 0})
        Me.nst_SzerokoscWartosc.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nst_SzerokoscWartosc.Name = "nst_SzerokoscWartosc"
        Me.nst_SzerokoscWartosc.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'L3
        '
        resources.ApplyResources(Me.L3, "L3")
        Me.L3.Name = "L3"
        '
        'L4
        '
        resources.ApplyResources(Me.L4, "L4")
        Me.L4.Name = "L4"
        '
        'L5
        '
        resources.ApplyResources(Me.L5, "L5")
        Me.L5.Name = "L5"
        '
        'L6
        '
        resources.ApplyResources(Me.L6, "L6")
        Me.L6.Name = "L6"
        '
        'glbl_SzerWys
        '
        Me.glbl_SzerWys.BackgroundColor = New Syncfusion.Drawing.BrushInfo(Syncfusion.Drawing.GradientStyle.None, System.Drawing.Color.Transparent, System.Drawing.Color.Transparent)
        Me.glbl_SzerWys.BeforeTouchSize = New System.Drawing.Size(318, 25)
        Me.glbl_SzerWys.BorderAppearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.glbl_SzerWys.BorderSides = System.Windows.Forms.Border3DSide.Bottom
        resources.ApplyResources(Me.glbl_SzerWys, "glbl_SzerWys")
        Me.glbl_SzerWys.Name = "glbl_SzerWys"
        Me.glbl_SzerWys.ThemeName = "Metro"
        '
        'tlp_SposobSkalowania
        '
        resources.ApplyResources(Me.tlp_SposobSkalowania, "tlp_SposobSkalowania")
        Me.tlp_SposobSkalowania.Controls.Add(Me.rbf_SkalowanieSzerWys000, 1, 0)
        Me.tlp_SposobSkalowania.Controls.Add(Me.rbf_SkalowanieSzerWys001, 1, 1)
        Me.tlp_SposobSkalowania.Controls.Add(Me.rbf_SkalowanieSzerWys002, 1, 2)
        Me.tlp_SposobSkalowania.Name = "tlp_SposobSkalowania"
        '
        'rbf_SkalowanieSzerWys000
        '
        resources.ApplyResources(Me.rbf_SkalowanieSzerWys000, "rbf_SkalowanieSzerWys000")
        Me.rbf_SkalowanieSzerWys000.Name = "rbf_SkalowanieSzerWys000"
        Me.rbf_SkalowanieSzerWys000.TabStop = True
        Me.rbf_SkalowanieSzerWys000.UseVisualStyleBackColor = True
        '
        'rbf_SkalowanieSzerWys001
        '
        resources.ApplyResources(Me.rbf_SkalowanieSzerWys001, "rbf_SkalowanieSzerWys001")
        Me.rbf_SkalowanieSzerWys001.Name = "rbf_SkalowanieSzerWys001"
        Me.rbf_SkalowanieSzerWys001.TabStop = True
        Me.rbf_SkalowanieSzerWys001.UseVisualStyleBackColor = True
        '
        'rbf_SkalowanieSzerWys002
        '
        resources.ApplyResources(Me.rbf_SkalowanieSzerWys002, "rbf_SkalowanieSzerWys002")
        Me.rbf_SkalowanieSzerWys002.Name = "rbf_SkalowanieSzerWys002"
        Me.rbf_SkalowanieSzerWys002.TabStop = True
        Me.rbf_SkalowanieSzerWys002.UseVisualStyleBackColor = True
        '
        'glbl_Skalowanie2
        '
        Me.glbl_Skalowanie2.BackgroundColor = New Syncfusion.Drawing.BrushInfo(Syncfusion.Drawing.GradientStyle.None, System.Drawing.Color.Transparent, System.Drawing.Color.Transparent)
        Me.glbl_Skalowanie2.BeforeTouchSize = New System.Drawing.Size(318, 25)
        Me.glbl_Skalowanie2.BorderAppearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.glbl_Skalowanie2.BorderSides = System.Windows.Forms.Border3DSide.Bottom
        resources.ApplyResources(Me.glbl_Skalowanie2, "glbl_Skalowanie2")
        Me.glbl_Skalowanie2.Name = "glbl_Skalowanie2"
        Me.glbl_Skalowanie2.ThemeName = "Metro"
        '
        'TableLayoutPanel20
        '
        resources.ApplyResources(Me.TableLayoutPanel20, "TableLayoutPanel20")
        Me.TableLayoutPanel20.Controls.Add(Me.rbt_MetodaSkalowania002, 1, 2)
        Me.TableLayoutPanel20.Controls.Add(Me.rbt_MetodaSkalowania001, 1, 1)
        Me.TableLayoutPanel20.Controls.Add(Me.rbt_MetodaSkalowania000, 1, 0)
        Me.TableLayoutPanel20.Name = "TableLayoutPanel20"
        '
        'rbt_MetodaSkalowania002
        '
        resources.ApplyResources(Me.rbt_MetodaSkalowania002, "rbt_MetodaSkalowania002")
        Me.rbt_MetodaSkalowania002.Name = "rbt_MetodaSkalowania002"
        Me.rbt_MetodaSkalowania002.TabStop = True
        Me.rbt_MetodaSkalowania002.UseVisualStyleBackColor = True
        '
        'rbt_MetodaSkalowania001
        '
        resources.ApplyResources(Me.rbt_MetodaSkalowania001, "rbt_MetodaSkalowania001")
        Me.rbt_MetodaSkalowania001.Name = "rbt_MetodaSkalowania001"
        Me.rbt_MetodaSkalowania001.TabStop = True
        Me.rbt_MetodaSkalowania001.UseVisualStyleBackColor = True
        '
        'rbt_MetodaSkalowania000
        '
        resources.ApplyResources(Me.rbt_MetodaSkalowania000, "rbt_MetodaSkalowania000")
        Me.rbt_MetodaSkalowania000.Name = "rbt_MetodaSkalowania000"
        Me.rbt_MetodaSkalowania000.TabStop = True
        Me.rbt_MetodaSkalowania000.UseVisualStyleBackColor = True
        '
        'GradientLabel1
        '
        Me.GradientLabel1.BackgroundColor = New Syncfusion.Drawing.BrushInfo(Syncfusion.Drawing.GradientStyle.None, System.Drawing.Color.Transparent, System.Drawing.Color.Transparent)
        Me.GradientLabel1.BeforeTouchSize = New System.Drawing.Size(318, 25)
        Me.GradientLabel1.BorderAppearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientLabel1.BorderSides = System.Windows.Forms.Border3DSide.Bottom
        resources.ApplyResources(Me.GradientLabel1, "GradientLabel1")
        Me.GradientLabel1.Name = "GradientLabel1"
        Me.GradientLabel1.ThemeName = "Metro"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Panel9)
        Me.Panel6.Controls.Add(Me.bkt_00_MarkerKolor)
        Me.Panel6.Controls.Add(Me.TabControlAdv1)
        Me.Panel6.Controls.Add(Me.TableLayoutPanel19)
        resources.ApplyResources(Me.Panel6, "Panel6")
        Me.Panel6.Name = "Panel6"
        '
        'Panel9
        '
        resources.ApplyResources(Me.Panel9, "Panel9")
        Me.Panel9.Name = "Panel9"
        '
        'bkt_00_MarkerKolor
        '
        resources.ApplyResources(Me.bkt_00_MarkerKolor, "bkt_00_MarkerKolor")
        Me.bkt_00_MarkerKolor.Image = My.Resources.Resources.kolor
        Me.bkt_00_MarkerKolor.Name = "bkt_00_MarkerKolor"
        Me.bkt_00_MarkerKolor.UseVisualStyleBackColor = True
        '
        'TabControlAdv1
        '
        resources.ApplyResources(Me.TabControlAdv1, "TabControlAdv1")
        Me.TabControlAdv1.BeforeTouchSize = New System.Drawing.Size(318, 0)
        Me.TabControlAdv1.Controls.Add(Me.TabPageAdv1)
        Me.TabControlAdv1.Controls.Add(Me.TabPageAdv3)
        Me.TabControlAdv1.Controls.Add(Me.TabPageAdv2)
        Me.TabControlAdv1.Controls.Add(Me.TabPageAdv4)
        Me.TabControlAdv1.Controls.Add(Me.TabPageAdv5)
        Me.TabControlAdv1.HotTrack = True
        Me.TabControlAdv1.Name = "TabControlAdv1"
        Me.TabControlAdv1.SizeMode = Syncfusion.Windows.Forms.Tools.TabSizeMode.Fixed
        Me.TabControlAdv1.TabStyle = GetType(Syncfusion.Windows.Forms.Tools.TabRendererOffice2016Colorful)
        Me.TabControlAdv1.ThemeName = "Metro"
        '
        'TabPageAdv1
        '
        Me.TabPageAdv1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabPageAdv1.Controls.Add(Me.TableLayoutPanel855)
        Me.TabPageAdv1.Controls.Add(Me.GradientLabel4)
        Me.TabPageAdv1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.TabPageAdv1.Image = My.Resources.Resources.Marker2Off
        Me.TabPageAdv1.ImageSize = New System.Drawing.Size(16, 16)
        resources.ApplyResources(Me.TabPageAdv1, "TabPageAdv1")
        Me.TabPageAdv1.Name = "TabPageAdv1"
        Me.TabPageAdv1.ShowCloseButton = True
        Me.TabPageAdv1.ThemesEnabled = False
        '
        'GradientLabel4
        '
        Me.GradientLabel4.BackgroundColor = New Syncfusion.Drawing.BrushInfo(Syncfusion.Drawing.GradientStyle.None, System.Drawing.Color.Transparent, System.Drawing.Color.Transparent)
        Me.GradientLabel4.BeforeTouchSize = New System.Drawing.Size(295, 25)
        Me.GradientLabel4.BorderAppearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientLabel4.BorderSides = System.Windows.Forms.Border3DSide.Bottom
        resources.ApplyResources(Me.GradientLabel4, "GradientLabel4")
        Me.GradientLabel4.Name = "GradientLabel4"
        Me.GradientLabel4.ThemeName = "Metro"
        '
        'TabPageAdv3
        '
        Me.TabPageAdv3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabPageAdv3.Controls.Add(Me.TableLayoutPanel1)
        Me.TabPageAdv3.Controls.Add(Me.GradientLabel5)
        Me.TabPageAdv3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.TabPageAdv3.Image = My.Resources.Resources.Marker1Off
        Me.TabPageAdv3.ImageSize = New System.Drawing.Size(16, 16)
        resources.ApplyResources(Me.TabPageAdv3, "TabPageAdv3")
        Me.TabPageAdv3.Name = "TabPageAdv3"
        Me.TabPageAdv3.ShowCloseButton = True
        Me.TabPageAdv3.ThemesEnabled = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.nit_LiczbaOsXPrawaB, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.cmt_MarkeryPosrednieB, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.nst_GruboscB, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.nit_LiczbaOsXLewaB, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.nst_DlugoscB, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label10, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label11, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label12, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label13, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label15, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label16, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.cmt_MarkerStronyB, 2, 4)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'cmt_MarkeryPosrednieB
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.cmt_MarkeryPosrednieB, 2)
        resources.ApplyResources(Me.cmt_MarkeryPosrednieB, "cmt_MarkeryPosrednieB")
        Me.cmt_MarkeryPosrednieB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmt_MarkeryPosrednieB.FormattingEnabled = True
        Me.cmt_MarkeryPosrednieB.Items.AddRange(New Object() {resources.GetString("cmt_MarkeryPosrednieB.Items"), resources.GetString("cmt_MarkeryPosrednieB.Items1")})
        Me.cmt_MarkeryPosrednieB.Name = "cmt_MarkeryPosrednieB"
        '
        'Label10
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label10, 2)
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        '
        'Label11
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label11, 2)
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        '
        'Label12
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label12, 2)
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        '
        'Label13
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label13, 2)
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Name = "Label13"
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.Name = "Label15"
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.Name = "Label16"
        '
        'cmt_MarkerStronyB
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.cmt_MarkerStronyB, 2)
        resources.ApplyResources(Me.cmt_MarkerStronyB, "cmt_MarkerStronyB")
        Me.cmt_MarkerStronyB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmt_MarkerStronyB.FormattingEnabled = True
        Me.cmt_MarkerStronyB.Items.AddRange(New Object() {resources.GetString("cmt_MarkerStronyB.Items"), resources.GetString("cmt_MarkerStronyB.Items1"), resources.GetString("cmt_MarkerStronyB.Items2")})
        Me.cmt_MarkerStronyB.Name = "cmt_MarkerStronyB"
        '
        'GradientLabel5
        '
        Me.GradientLabel5.BackgroundColor = New Syncfusion.Drawing.BrushInfo(Syncfusion.Drawing.GradientStyle.None, System.Drawing.Color.Transparent, System.Drawing.Color.Transparent)
        Me.GradientLabel5.BeforeTouchSize = New System.Drawing.Size(295, 25)
        Me.GradientLabel5.BorderAppearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientLabel5.BorderSides = System.Windows.Forms.Border3DSide.Bottom
        resources.ApplyResources(Me.GradientLabel5, "GradientLabel5")
        Me.GradientLabel5.Name = "GradientLabel5"
        Me.GradientLabel5.ThemeName = "Metro"
        '
        'TabPageAdv2
        '
        Me.TabPageAdv2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabPageAdv2.Controls.Add(Me.TableLayoutPanel2)
        Me.TabPageAdv2.Controls.Add(Me.GradientLabel6)
        Me.TabPageAdv2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.TabPageAdv2.Image = My.Resources.Resources.Marker3Off
        Me.TabPageAdv2.ImageSize = New System.Drawing.Size(16, 16)
        resources.ApplyResources(Me.TabPageAdv2, "TabPageAdv2")
        Me.TabPageAdv2.Name = "TabPageAdv2"
        Me.TabPageAdv2.ShowCloseButton = True
        Me.TabPageAdv2.ThemesEnabled = False
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.TableLayoutPanel2, "TableLayoutPanel2")
        Me.TableLayoutPanel2.Controls.Add(Me.nst_WielkoscC, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.nit_LiczbaOsXPrawaC, 3, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.nit_LiczbaOsXLewaC, 3, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label18, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label19, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label20, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label22, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.cmt_MarkerStronyC, 2, 3)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        '
        'Label18
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label18, 2)
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Name = "Label18"
        '
        'Label19
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label19, 2)
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.Name = "Label19"
        '
        'Label20
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label20, 2)
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.Name = "Label20"
        '
        'Label22
        '
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.Name = "Label22"
        '
        'cmt_MarkerStronyC
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.cmt_MarkerStronyC, 2)
        resources.ApplyResources(Me.cmt_MarkerStronyC, "cmt_MarkerStronyC")
        Me.cmt_MarkerStronyC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmt_MarkerStronyC.FormattingEnabled = True
        Me.cmt_MarkerStronyC.Items.AddRange(New Object() {resources.GetString("cmt_MarkerStronyC.Items"), resources.GetString("cmt_MarkerStronyC.Items1"), resources.GetString("cmt_MarkerStronyC.Items2")})
        Me.cmt_MarkerStronyC.Name = "cmt_MarkerStronyC"
        '
        'GradientLabel6
        '
        Me.GradientLabel6.BackgroundColor = New Syncfusion.Drawing.BrushInfo(Syncfusion.Drawing.GradientStyle.None, System.Drawing.Color.Transparent, System.Drawing.Color.Transparent)
        Me.GradientLabel6.BeforeTouchSize = New System.Drawing.Size(295, 25)
        Me.GradientLabel6.BorderAppearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientLabel6.BorderSides = System.Windows.Forms.Border3DSide.Bottom
        resources.ApplyResources(Me.GradientLabel6, "GradientLabel6")
        Me.GradientLabel6.Name = "GradientLabel6"
        Me.GradientLabel6.ThemeName = "Metro"
        '
        'TabPageAdv4
        '
        Me.TabPageAdv4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabPageAdv4.Controls.Add(Me.TableLayoutPanel3)
        Me.TabPageAdv4.Controls.Add(Me.GradientLabel7)
        Me.TabPageAdv4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.TabPageAdv4.Image = My.Resources.Resources.Marker4Off
        Me.TabPageAdv4.ImageSize = New System.Drawing.Size(16, 16)
        resources.ApplyResources(Me.TabPageAdv4, "TabPageAdv4")
        Me.TabPageAdv4.Name = "TabPageAdv4"
        Me.TabPageAdv4.ShowCloseButton = True
        Me.TabPageAdv4.ThemesEnabled = False
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.TableLayoutPanel3, "TableLayoutPanel3")
        Me.TableLayoutPanel3.Controls.Add(Me.nst_GruboscD, 3, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label17, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label27, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.cmt_MarkerStronyD, 2, 1)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        '
        'Label17
        '
        Me.TableLayoutPanel3.SetColumnSpan(Me.Label17, 2)
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.Name = "Label17"
        '
        'Label27
        '
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.Name = "Label27"
        '
        'cmt_MarkerStronyD
        '
        Me.TableLayoutPanel3.SetColumnSpan(Me.cmt_MarkerStronyD, 2)
        resources.ApplyResources(Me.cmt_MarkerStronyD, "cmt_MarkerStronyD")
        Me.cmt_MarkerStronyD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmt_MarkerStronyD.FormattingEnabled = True
        Me.cmt_MarkerStronyD.Items.AddRange(New Object() {resources.GetString("cmt_MarkerStronyD.Items"), resources.GetString("cmt_MarkerStronyD.Items1"), resources.GetString("cmt_MarkerStronyD.Items2")})
        Me.cmt_MarkerStronyD.Name = "cmt_MarkerStronyD"
        '
        'GradientLabel7
        '
        Me.GradientLabel7.BackgroundColor = New Syncfusion.Drawing.BrushInfo(Syncfusion.Drawing.GradientStyle.None, System.Drawing.Color.Transparent, System.Drawing.Color.Transparent)
        Me.GradientLabel7.BeforeTouchSize = New System.Drawing.Size(295, 25)
        Me.GradientLabel7.BorderAppearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientLabel7.BorderSides = System.Windows.Forms.Border3DSide.Bottom
        resources.ApplyResources(Me.GradientLabel7, "GradientLabel7")
        Me.GradientLabel7.Name = "GradientLabel7"
        Me.GradientLabel7.ThemeName = "Metro"
        '
        'TabPageAdv5
        '
        Me.TabPageAdv5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabPageAdv5.Controls.Add(Me.TableLayoutPanel4)
        Me.TabPageAdv5.Controls.Add(Me.GradientLabel8)
        Me.TabPageAdv5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.TabPageAdv5.Image = My.Resources.Resources.Marker5Off
        Me.TabPageAdv5.ImageSize = New System.Drawing.Size(16, 16)
        resources.ApplyResources(Me.TabPageAdv5, "TabPageAdv5")
        Me.TabPageAdv5.Name = "TabPageAdv5"
        Me.TabPageAdv5.ShowCloseButton = True
        Me.TabPageAdv5.ThemesEnabled = False
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.TableLayoutPanel4, "TableLayoutPanel4")
        Me.TableLayoutPanel4.Controls.Add(Me.nit_LiczbaOsXPrawaE, 3, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.nit_LiczbaOsXLewaE, 3, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.nst_SrednicaE, 3, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label24, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label25, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Label26, 1, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Label29, 1, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.cmt_MarkerStronyE, 2, 3)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        '
        'Label24
        '
        Me.TableLayoutPanel4.SetColumnSpan(Me.Label24, 2)
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.Name = "Label24"
        '
        'Label25
        '
        Me.TableLayoutPanel4.SetColumnSpan(Me.Label25, 2)
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.Name = "Label25"
        '
        'Label26
        '
        Me.TableLayoutPanel4.SetColumnSpan(Me.Label26, 2)
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.Name = "Label26"
        '
        'Label29
        '
        resources.ApplyResources(Me.Label29, "Label29")
        Me.Label29.Name = "Label29"
        '
        'cmt_MarkerStronyE
        '
        Me.TableLayoutPanel4.SetColumnSpan(Me.cmt_MarkerStronyE, 2)
        resources.ApplyResources(Me.cmt_MarkerStronyE, "cmt_MarkerStronyE")
        Me.cmt_MarkerStronyE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmt_MarkerStronyE.FormattingEnabled = True
        Me.cmt_MarkerStronyE.Items.AddRange(New Object() {resources.GetString("cmt_MarkerStronyE.Items"), resources.GetString("cmt_MarkerStronyE.Items1"), resources.GetString("cmt_MarkerStronyE.Items2")})
        Me.cmt_MarkerStronyE.Name = "cmt_MarkerStronyE"
        '
        'GradientLabel8
        '
        Me.GradientLabel8.BackgroundColor = New Syncfusion.Drawing.BrushInfo(Syncfusion.Drawing.GradientStyle.None, System.Drawing.Color.Transparent, System.Drawing.Color.Transparent)
        Me.GradientLabel8.BeforeTouchSize = New System.Drawing.Size(295, 25)
        Me.GradientLabel8.BorderAppearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientLabel8.BorderSides = System.Windows.Forms.Border3DSide.Bottom
        resources.ApplyResources(Me.GradientLabel8, "GradientLabel8")
        Me.GradientLabel8.Name = "GradientLabel8"
        Me.GradientLabel8.ThemeName = "Metro"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TableLayoutPanel25)
        Me.Panel1.Controls.Add(Me.GradientLabel9)
        Me.Panel1.Controls.Add(Me.TableLayoutPanel9)
        Me.Panel1.Controls.Add(Me.GradientLabel10)
        Me.Panel1.Controls.Add(Me.TableLayoutPanel6)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'TableLayoutPanel25
        '
        resources.ApplyResources(Me.TableLayoutPanel25, "TableLayoutPanel25")
        Me.TableLayoutPanel25.Controls.Add(Me.rbt_ObrotPlikuWejsciowego270, 4, 0)
        Me.TableLayoutPanel25.Controls.Add(Me.rbt_ObrotPlikuWejsciowego000, 1, 0)
        Me.TableLayoutPanel25.Controls.Add(Me.rbt_ObrotPlikuWejsciowego180, 3, 0)
        Me.TableLayoutPanel25.Controls.Add(Me.rbt_ObrotPlikuWejsciowego090, 2, 0)
        Me.TableLayoutPanel25.Name = "TableLayoutPanel25"
        '
        'rbt_ObrotPlikuWejsciowego270
        '
        Me.rbt_ObrotPlikuWejsciowego270.BeforeTouchSize = New System.Drawing.Size(47, 53)
        Me.rbt_ObrotPlikuWejsciowego270.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.rbt_ObrotPlikuWejsciowego270.CheckedImage = My.Resources.Resources.Rotate270On
        resources.ApplyResources(Me.rbt_ObrotPlikuWejsciowego270, "rbt_ObrotPlikuWejsciowego270")
        Me.rbt_ObrotPlikuWejsciowego270.ImageCheckBox = True
        Me.rbt_ObrotPlikuWejsciowego270.ImageCheckBoxSize = New System.Drawing.Size(32, 32)
        Me.rbt_ObrotPlikuWejsciowego270.MetroColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.rbt_ObrotPlikuWejsciowego270.Name = "rbt_ObrotPlikuWejsciowego270"
        Me.rbt_ObrotPlikuWejsciowego270.TabStop = False
        Me.rbt_ObrotPlikuWejsciowego270.TextContentAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.rbt_ObrotPlikuWejsciowego270.ThemesEnabled = True
        Me.rbt_ObrotPlikuWejsciowego270.UncheckedImage = My.Resources.Resources.Rotate270Off
        Me.rbt_ObrotPlikuWejsciowego270.UseGDITextRendering = True
        '
        'rbt_ObrotPlikuWejsciowego000
        '
        Me.rbt_ObrotPlikuWejsciowego000.BeforeTouchSize = New System.Drawing.Size(47, 53)
        Me.rbt_ObrotPlikuWejsciowego000.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.rbt_ObrotPlikuWejsciowego000.CheckedImage = My.Resources.Resources.RotateZeroOn
        resources.ApplyResources(Me.rbt_ObrotPlikuWejsciowego000, "rbt_ObrotPlikuWejsciowego000")
        Me.rbt_ObrotPlikuWejsciowego000.ImageCheckBox = True
        Me.rbt_ObrotPlikuWejsciowego000.ImageCheckBoxSize = New System.Drawing.Size(32, 32)
        Me.rbt_ObrotPlikuWejsciowego000.MetroColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.rbt_ObrotPlikuWejsciowego000.Name = "rbt_ObrotPlikuWejsciowego000"
        Me.rbt_ObrotPlikuWejsciowego000.TabStop = False
        Me.rbt_ObrotPlikuWejsciowego000.TextContentAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.rbt_ObrotPlikuWejsciowego000.ThemesEnabled = True
        Me.rbt_ObrotPlikuWejsciowego000.UncheckedImage = My.Resources.Resources.RotateZeroOff
        Me.rbt_ObrotPlikuWejsciowego000.UseGDITextRendering = True
        '
        'rbt_ObrotPlikuWejsciowego180
        '
        Me.rbt_ObrotPlikuWejsciowego180.BeforeTouchSize = New System.Drawing.Size(47, 53)
        Me.rbt_ObrotPlikuWejsciowego180.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.rbt_ObrotPlikuWejsciowego180.CheckedImage = My.Resources.Resources.Rotate180On
        resources.ApplyResources(Me.rbt_ObrotPlikuWejsciowego180, "rbt_ObrotPlikuWejsciowego180")
        Me.rbt_ObrotPlikuWejsciowego180.ImageCheckBox = True
        Me.rbt_ObrotPlikuWejsciowego180.ImageCheckBoxSize = New System.Drawing.Size(32, 32)
        Me.rbt_ObrotPlikuWejsciowego180.MetroColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.rbt_ObrotPlikuWejsciowego180.Name = "rbt_ObrotPlikuWejsciowego180"
        Me.rbt_ObrotPlikuWejsciowego180.TabStop = False
        Me.rbt_ObrotPlikuWejsciowego180.TextContentAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.rbt_ObrotPlikuWejsciowego180.ThemesEnabled = True
        Me.rbt_ObrotPlikuWejsciowego180.UncheckedImage = My.Resources.Resources.Rotate180Off
        Me.rbt_ObrotPlikuWejsciowego180.UseGDITextRendering = True
        '
        'rbt_ObrotPlikuWejsciowego090
        '
        Me.rbt_ObrotPlikuWejsciowego090.BeforeTouchSize = New System.Drawing.Size(47, 53)
        Me.rbt_ObrotPlikuWejsciowego090.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.rbt_ObrotPlikuWejsciowego090.CheckedImage = My.Resources.Resources.Rotate90On
        resources.ApplyResources(Me.rbt_ObrotPlikuWejsciowego090, "rbt_ObrotPlikuWejsciowego090")
        Me.rbt_ObrotPlikuWejsciowego090.ImageCheckBox = True
        Me.rbt_ObrotPlikuWejsciowego090.ImageCheckBoxSize = New System.Drawing.Size(32, 32)
        Me.rbt_ObrotPlikuWejsciowego090.MetroColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.rbt_ObrotPlikuWejsciowego090.Name = "rbt_ObrotPlikuWejsciowego090"
        Me.rbt_ObrotPlikuWejsciowego090.TabStop = False
        Me.rbt_ObrotPlikuWejsciowego090.TextContentAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.rbt_ObrotPlikuWejsciowego090.ThemesEnabled = True
        Me.rbt_ObrotPlikuWejsciowego090.UncheckedImage = My.Resources.Resources.Rotate90Off
        Me.rbt_ObrotPlikuWejsciowego090.UseGDITextRendering = True
        '
        'GradientLabel9
        '
        Me.GradientLabel9.BackgroundColor = New Syncfusion.Drawing.BrushInfo(Syncfusion.Drawing.GradientStyle.None, System.Drawing.Color.Transparent, System.Drawing.Color.Transparent)
        Me.GradientLabel9.BeforeTouchSize = New System.Drawing.Size(318, 28)
        Me.GradientLabel9.BorderAppearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientLabel9.BorderSides = System.Windows.Forms.Border3DSide.Bottom
        resources.ApplyResources(Me.GradientLabel9, "GradientLabel9")
        Me.GradientLabel9.Name = "GradientLabel9"
        Me.GradientLabel9.ThemeName = "Metro"
        '
        'TableLayoutPanel9
        '
        resources.ApplyResources(Me.TableLayoutPanel9, "TableLayoutPanel9")
        Me.TableLayoutPanel9.Controls.Add(Me.rbt_KrawedzPodajaca003, 4, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.rbt_KrawedzPodajaca000, 1, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.rbt_KrawedzPodajaca002, 3, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.rbt_KrawedzPodajaca001, 2, 0)
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        '
        'rbt_KrawedzPodajaca003
        '
        Me.rbt_KrawedzPodajaca003.BeforeTouchSize = New System.Drawing.Size(47, 55)
        Me.rbt_KrawedzPodajaca003.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.rbt_KrawedzPodajaca003.CheckedImage = My.Resources.Resources.PButtonOn
        resources.ApplyResources(Me.rbt_KrawedzPodajaca003, "rbt_KrawedzPodajaca003")
        Me.rbt_KrawedzPodajaca003.ImageCheckBox = True
        Me.rbt_KrawedzPodajaca003.ImageCheckBoxSize = New System.Drawing.Size(32, 32)
        Me.rbt_KrawedzPodajaca003.MetroColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.rbt_KrawedzPodajaca003.Name = "rbt_KrawedzPodajaca003"
        Me.rbt_KrawedzPodajaca003.TabStop = False
        Me.rbt_KrawedzPodajaca003.TextContentAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.rbt_KrawedzPodajaca003.ThemesEnabled = True
        Me.rbt_KrawedzPodajaca003.UncheckedImage = My.Resources.Resources.P_OFF
        Me.rbt_KrawedzPodajaca003.UseGDITextRendering = True
        '
        'rbt_KrawedzPodajaca000
        '
        Me.rbt_KrawedzPodajaca000.BeforeTouchSize = New System.Drawing.Size(47, 55)
        Me.rbt_KrawedzPodajaca000.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.rbt_KrawedzPodajaca000.CheckedImage = My.Resources.Resources.DButtonOn
        resources.ApplyResources(Me.rbt_KrawedzPodajaca000, "rbt_KrawedzPodajaca000")
        Me.rbt_KrawedzPodajaca000.ImageCheckBox = True
        Me.rbt_KrawedzPodajaca000.ImageCheckBoxSize = New System.Drawing.Size(32, 32)
        Me.rbt_KrawedzPodajaca000.MetroColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.rbt_KrawedzPodajaca000.Name = "rbt_KrawedzPodajaca000"
        Me.rbt_KrawedzPodajaca000.TextContentAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.rbt_KrawedzPodajaca000.ThemesEnabled = True
        Me.rbt_KrawedzPodajaca000.UncheckedImage = My.Resources.Resources.D_OFF
        Me.rbt_KrawedzPodajaca000.UseGDITextRendering = True
        '
        'rbt_KrawedzPodajaca002
        '
        Me.rbt_KrawedzPodajaca002.BeforeTouchSize = New System.Drawing.Size(47, 55)
        Me.rbt_KrawedzPodajaca002.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.rbt_KrawedzPodajaca002.CheckedImage = My.Resources.Resources.LButtonOn
        resources.ApplyResources(Me.rbt_KrawedzPodajaca002, "rbt_KrawedzPodajaca002")
        Me.rbt_KrawedzPodajaca002.ImageCheckBox = True
        Me.rbt_KrawedzPodajaca002.ImageCheckBoxSize = New System.Drawing.Size(32, 32)
        Me.rbt_KrawedzPodajaca002.MetroColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.rbt_KrawedzPodajaca002.Name = "rbt_KrawedzPodajaca002"
        Me.rbt_KrawedzPodajaca002.TabStop = False
        Me.rbt_KrawedzPodajaca002.TextContentAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.rbt_KrawedzPodajaca002.ThemesEnabled = True
        Me.rbt_KrawedzPodajaca002.UncheckedImage = My.Resources.Resources.L_OFF
        Me.rbt_KrawedzPodajaca002.UseGDITextRendering = True
        '
        'rbt_KrawedzPodajaca001
        '
        Me.rbt_KrawedzPodajaca001.BeforeTouchSize = New System.Drawing.Size(47, 55)
        Me.rbt_KrawedzPodajaca001.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.rbt_KrawedzPodajaca001.CheckedImage = My.Resources.Resources.GButtonOn
        resources.ApplyResources(Me.rbt_KrawedzPodajaca001, "rbt_KrawedzPodajaca001")
        Me.rbt_KrawedzPodajaca001.ImageCheckBox = True
        Me.rbt_KrawedzPodajaca001.ImageCheckBoxSize = New System.Drawing.Size(32, 32)
        Me.rbt_KrawedzPodajaca001.MetroColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.rbt_KrawedzPodajaca001.Name = "rbt_KrawedzPodajaca001"
        Me.rbt_KrawedzPodajaca001.TabStop = False
        Me.rbt_KrawedzPodajaca001.TextContentAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.rbt_KrawedzPodajaca001.ThemesEnabled = True
        Me.rbt_KrawedzPodajaca001.UncheckedImage = My.Resources.Resources.G_OFF
        Me.rbt_KrawedzPodajaca001.UseGDITextRendering = True
        '
        'GradientLabel10
        '
        Me.GradientLabel10.BackgroundColor = New Syncfusion.Drawing.BrushInfo(Syncfusion.Drawing.GradientStyle.None, System.Drawing.Color.Transparent, System.Drawing.Color.Transparent)
        Me.GradientLabel10.BeforeTouchSize = New System.Drawing.Size(318, 28)
        Me.GradientLabel10.BorderAppearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientLabel10.BorderSides = System.Windows.Forms.Border3DSide.Bottom
        resources.ApplyResources(Me.GradientLabel10, "GradientLabel10")
        Me.GradientLabel10.Name = "GradientLabel10"
        Me.GradientLabel10.ThemeName = "Metro"
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.TableLayoutPanel6, "TableLayoutPanel6")
        Me.TableLayoutPanel6.Controls.Add(Me.nst_SzerokoscLK, 3, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.cbt_LiniaKorekcyjna, 1, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.lbl_nst_SzerokoscLK, 1, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.lbl_cmt_LKStrony, 1, 4)
        Me.TableLayoutPanel6.Controls.Add(Me.cmt_LKStrony, 2, 4)
        Me.TableLayoutPanel6.Controls.Add(Me.nst_OdlegloscLK, 3, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.lbl_nst_OdlegloscLK, 1, 2)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        '
        'nst_SzerokoscLK
        '
        Me.nst_SzerokoscLK.DecimalPlaces = 1
        resources.ApplyResources(Me.nst_SzerokoscLK, "nst_SzerokoscLK")
        Me.nst_SzerokoscLK.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.nst_SzerokoscLK.Name = "nst_SzerokoscLK"
        Me.nst_SzerokoscLK.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'cbt_LiniaKorekcyjna
        '
        resources.ApplyResources(Me.cbt_LiniaKorekcyjna, "cbt_LiniaKorekcyjna")
        Me.TableLayoutPanel6.SetColumnSpan(Me.cbt_LiniaKorekcyjna, 3)
        Me.cbt_LiniaKorekcyjna.Name = "cbt_LiniaKorekcyjna"
        Me.ToolTip1.SetToolTip(Me.cbt_LiniaKorekcyjna, resources.GetString("cbt_LiniaKorekcyjna.ToolTip"))
        Me.cbt_LiniaKorekcyjna.UseVisualStyleBackColor = True
        '
        'lbl_nst_SzerokoscLK
        '
        Me.TableLayoutPanel6.SetColumnSpan(Me.lbl_nst_SzerokoscLK, 2)
        resources.ApplyResources(Me.lbl_nst_SzerokoscLK, "lbl_nst_SzerokoscLK")
        Me.lbl_nst_SzerokoscLK.Name = "lbl_nst_SzerokoscLK"
        '
        'lbl_cmt_LKStrony
        '
        resources.ApplyResources(Me.lbl_cmt_LKStrony, "lbl_cmt_LKStrony")
        Me.lbl_cmt_LKStrony.Name = "lbl_cmt_LKStrony"
        '
        'cmt_LKStrony
        '
        Me.TableLayoutPanel6.SetColumnSpan(Me.cmt_LKStrony, 2)
        resources.ApplyResources(Me.cmt_LKStrony, "cmt_LKStrony")
        Me.cmt_LKStrony.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmt_LKStrony.FormattingEnabled = True
        Me.cmt_LKStrony.Items.AddRange(New Object() {resources.GetString("cmt_LKStrony.Items"), resources.GetString("cmt_LKStrony.Items1"), resources.GetString("cmt_LKStrony.Items2")})
        Me.cmt_LKStrony.Name = "cmt_LKStrony"
        '
        'nst_OdlegloscLK
        '
        Me.nst_OdlegloscLK.DecimalPlaces = 1
        resources.ApplyResources(Me.nst_OdlegloscLK, "nst_OdlegloscLK")
        Me.nst_OdlegloscLK.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.nst_OdlegloscLK.Name = "nst_OdlegloscLK"
        Me.nst_OdlegloscLK.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'lbl_nst_OdlegloscLK
        '
        Me.TableLayoutPanel6.SetColumnSpan(Me.lbl_nst_OdlegloscLK, 2)
        resources.ApplyResources(Me.lbl_nst_OdlegloscLK, "lbl_nst_OdlegloscLK")
        Me.lbl_nst_OdlegloscLK.Name = "lbl_nst_OdlegloscLK"
        '
        'GroupBarItemKorekcyjna
        '
        Me.GroupBarItemKorekcyjna.BackColor = System.Drawing.Color.Silver
        Me.GroupBarItemKorekcyjna.Client = Me.Panel1
        Me.GroupBarItemKorekcyjna.ClientBorderColors = New Syncfusion.Windows.Forms.Tools.BorderColors(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.Gray, System.Drawing.Color.Gray)
        resources.ApplyResources(Me.GroupBarItemKorekcyjna, "GroupBarItemKorekcyjna")
        '
        'GroupBarItemSkalowanie
        '
        Me.GroupBarItemSkalowanie.BackColor = System.Drawing.Color.Silver
        Me.GroupBarItemSkalowanie.Client = Me.Panel8
        Me.GroupBarItemSkalowanie.ClientBorderColors = New Syncfusion.Windows.Forms.Tools.BorderColors(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.Gray, System.Drawing.Color.Gray)
        resources.ApplyResources(Me.GroupBarItemSkalowanie, "GroupBarItemSkalowanie")
        '
        'GroupBarItemMarkery
        '
        Me.GroupBarItemMarkery.BackColor = System.Drawing.Color.Silver
        Me.GroupBarItemMarkery.Client = Me.Panel6
        Me.GroupBarItemMarkery.ClientBorderColors = New Syncfusion.Windows.Forms.Tools.BorderColors(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.Gray, System.Drawing.Color.Gray)
        resources.ApplyResources(Me.GroupBarItemMarkery, "GroupBarItemMarkery")
        '
        'GroupBarItemOpcje
        '
        Me.GroupBarItemOpcje.BackColor = System.Drawing.Color.Silver
        Me.GroupBarItemOpcje.Client = Me.Panel2
        Me.GroupBarItemOpcje.ClientBorderColors = New Syncfusion.Windows.Forms.Tools.BorderColors(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.Gray, System.Drawing.Color.Gray)
        resources.ApplyResources(Me.GroupBarItemOpcje, "GroupBarItemOpcje")
        '
        'ContextMenuPapier
        '
        Me.ContextMenuPapier.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuDodajPapier, Me.ToolStripMenuItemUsunPapier, Me.ToolStripSeparator5, Me.ToolStripZapiszPapiery})
        Me.ContextMenuPapier.Name = "ContextMenuStripIn"
        resources.ApplyResources(Me.ContextMenuPapier, "ContextMenuPapier")
        '
        'MenuDodajPapier
        '
        Me.MenuDodajPapier.Name = "MenuDodajPapier"
        resources.ApplyResources(Me.MenuDodajPapier, "MenuDodajPapier")
        '
        'ToolStripMenuItemUsunPapier
        '
        resources.ApplyResources(Me.ToolStripMenuItemUsunPapier, "ToolStripMenuItemUsunPapier")
        Me.ToolStripMenuItemUsunPapier.Name = "ToolStripMenuItemUsunPapier"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        resources.ApplyResources(Me.ToolStripSeparator5, "ToolStripSeparator5")
        '
        'ToolStripZapiszPapiery
        '
        Me.ToolStripZapiszPapiery.Name = "ToolStripZapiszPapiery"
        resources.ApplyResources(Me.ToolStripZapiszPapiery, "ToolStripZapiszPapiery")
        '
        'aPanel1
        '
        Me.aPanel1.Controls.Add(Me.GroupBar1)
        Me.aPanel1.Controls.Add(Me.TableLayoutPanel5)
        resources.ApplyResources(Me.aPanel1, "aPanel1")
        Me.aPanel1.Name = "aPanel1"
        '
        'TableLayoutPanel5
        '
        resources.ApplyResources(Me.TableLayoutPanel5, "TableLayoutPanel5")
        Me.TableLayoutPanel5.Controls.Add(Me.ButtonX_Otworz, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.ButtonX_Wykonaj, 1, 0)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        '
        'ButtonX_Otworz
        '
        resources.ApplyResources(Me.ButtonX_Otworz, "ButtonX_Otworz")
        Me.ButtonX_Otworz.Image = My.Resources.Resources.folder_otwarty
        Me.ButtonX_Otworz.Name = "ButtonX_Otworz"
        Me.ButtonX_Otworz.UseVisualStyleBackColor = True
        '
        'ButtonX_Wykonaj
        '
        resources.ApplyResources(Me.ButtonX_Wykonaj, "ButtonX_Wykonaj")
        Me.ButtonX_Wykonaj.Image = My.Resources.Resources.start1
        Me.ButtonX_Wykonaj.Name = "ButtonX_Wykonaj"
        Me.ButtonX_Wykonaj.UseVisualStyleBackColor = True
        '
        'aPanel2
        '
        Me.aPanel2.Controls.Add(Me.Viewer)
        Me.aPanel2.Controls.Add(Me.tlp_ZoomViewer)
        Me.aPanel2.Controls.Add(Me.lbl_Podglad)
        resources.ApplyResources(Me.aPanel2, "aPanel2")
        Me.aPanel2.Name = "aPanel2"
        '
        'lbl_Podglad
        '
        Me.lbl_Podglad.BackgroundColor = New Syncfusion.Drawing.BrushInfo(Syncfusion.Drawing.GradientStyle.None, System.Drawing.Color.Transparent, System.Drawing.Color.Transparent)
        Me.lbl_Podglad.BeforeTouchSize = New System.Drawing.Size(804, 28)
        Me.lbl_Podglad.BorderAppearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Podglad.BorderSides = System.Windows.Forms.Border3DSide.Bottom
        resources.ApplyResources(Me.lbl_Podglad, "lbl_Podglad")
        Me.lbl_Podglad.Name = "lbl_Podglad"
        Me.lbl_Podglad.ThemeName = "Metro"
        '
        'StatusStrip1
        '
        resources.ApplyResources(Me.StatusStrip1, "StatusStrip1")
        Me.StatusStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(16, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(65, Byte), Integer))
        Me.StatusStrip1.GripMargin = New System.Windows.Forms.Padding(0)
        Me.StatusStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Lbl_StatusLicencji, Me.lbl_Trial, Me.ToolStripStatusLabel4, Me.ProgressBarX2File, Me.ProgressBarX2File_value, Me.ProgressBarX1Page, Me.ProgressBarX1Page_value})
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        '
        'Lbl_StatusLicencji
        '
        Me.Lbl_StatusLicencji.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Lbl_StatusLicencji, "Lbl_StatusLicencji")
        Me.Lbl_StatusLicencji.Name = "Lbl_StatusLicencji"
        '
        'lbl_Trial
        '
        Me.lbl_Trial.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.lbl_Trial.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.lbl_Trial.ForeColor = System.Drawing.Color.White
        Me.lbl_Trial.Name = "lbl_Trial"
        resources.ApplyResources(Me.lbl_Trial, "lbl_Trial")
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(16, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(65, Byte), Integer))
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        resources.ApplyResources(Me.ToolStripStatusLabel4, "ToolStripStatusLabel4")
        Me.ToolStripStatusLabel4.Spring = True
        '
        'ProgressBarX2File
        '
        resources.ApplyResources(Me.ProgressBarX2File, "ProgressBarX2File")
        Me.ProgressBarX2File.Margin = New System.Windows.Forms.Padding(5)
        Me.ProgressBarX2File.Name = "ProgressBarX2File"
        Me.ProgressBarX2File.Step = 1
        Me.ProgressBarX2File.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        '
        'ProgressBarX2File_value
        '
        resources.ApplyResources(Me.ProgressBarX2File_value, "ProgressBarX2File_value")
        Me.ProgressBarX2File_value.Name = "ProgressBarX2File_value"
        '
        'ProgressBarX1Page
        '
        resources.ApplyResources(Me.ProgressBarX1Page, "ProgressBarX1Page")
        Me.ProgressBarX1Page.Margin = New System.Windows.Forms.Padding(5)
        Me.ProgressBarX1Page.Name = "ProgressBarX1Page"
        Me.ProgressBarX1Page.Step = 1
        Me.ProgressBarX1Page.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        '
        'ProgressBarX1Page_value
        '
        resources.ApplyResources(Me.ProgressBarX1Page_value, "ProgressBarX1Page_value")
        Me.ProgressBarX1Page_value.Name = "ProgressBarX1Page_value"
        '
        'CheckBox1
        '
        resources.ApplyResources(Me.CheckBox1, "CheckBox1")
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'MarkerForm
        '
        Me.AllowDrop = True
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Gainsboro
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.aPanel2)
        Me.Controls.Add(Me.aPanel1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.DoubleBuffered = True
        Me.KeyPreview = True
        Me.Name = "MarkerForm"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        CType(Me.nit_LiczbaOsXPrawaC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nit_LiczbaOsXLewaC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nst_WielkoscC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nst_GruboscD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nit_LiczbaOsXPrawaE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nit_LiczbaOsXLewaE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nst_SrednicaE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nit_LiczbaOsXPrawaB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nit_LiczbaOsXLewaB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nst_DlugoscB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nst_GruboscB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nit_LiczbaOsXPrawaA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nit_LiczbaOsXLewaA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel855.ResumeLayout(False)
        CType(Me.nst_DlugoscA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nst_GruboscA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel19.ResumeLayout(False)
        CType(Me.nst_MPDFP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlp_ZoomViewer.ResumeLayout(False)
        Me.tlp_ZoomViewer.PerformLayout()
        CType(Me.cbf_TloPrzegladarki, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_WorkMode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_PaskiPrzewijania, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_SIATKA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Lupka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbt_PreviewTrue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Filepage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_ZoomMinus30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_ZoomPlus30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Zoom100, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_ViewerWysokosc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_ViewerSzerokosc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_ViewerFit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBar1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.tlp_Centrowanie.ResumeLayout(False)
        Me.tlp_Centrowanie.PerformLayout()
        CType(Me.nst_CentrujSzerokosc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nst_CentrujWysokosc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.tlp_Skalowanie.ResumeLayout(False)
        Me.tlp_Skalowanie.PerformLayout()
        CType(Me.nud_ProcentWysokosc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_ProcentSzerokosc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nst_WysokoscWartosc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nst_SzerokoscWartosc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlp_SposobSkalowania.ResumeLayout(False)
        Me.tlp_SposobSkalowania.PerformLayout()
        Me.TableLayoutPanel20.ResumeLayout(False)
        Me.TableLayoutPanel20.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        CType(Me.TabControlAdv1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlAdv1.ResumeLayout(False)
        Me.TabPageAdv1.ResumeLayout(False)
        Me.TabPageAdv3.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TabPageAdv2.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TabPageAdv4.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TabPageAdv5.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.TableLayoutPanel25.ResumeLayout(False)
        CType(Me.rbt_ObrotPlikuWejsciowego270, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rbt_ObrotPlikuWejsciowego000, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rbt_ObrotPlikuWejsciowego180, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rbt_ObrotPlikuWejsciowego090, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel9.ResumeLayout(False)
        CType(Me.rbt_KrawedzPodajaca003, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rbt_KrawedzPodajaca000, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rbt_KrawedzPodajaca002, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rbt_KrawedzPodajaca001, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        CType(Me.nst_SzerokoscLK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nst_OdlegloscLK, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuPapier.ResumeLayout(False)
        Me.aPanel1.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.aPanel2.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
