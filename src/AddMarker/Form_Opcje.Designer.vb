Namespace AddMarker
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Opcje
    Inherits System.Windows.Forms.Form

    'Formularz przesłania metodę dispose, aby wyczyścić listę składników.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wymagane przez Projektanta formularzy systemu Windows
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Opcje))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.tbf_AddTAM = New System.Windows.Forms.TextBox()
        Me.ButtonX_OK = New System.Windows.Forms.Button()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.ButtonX_Anuluj = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmt_PdfVersion = New System.Windows.Forms.ComboBox()
        Me.GradientLabel1 = New Syncfusion.Windows.Forms.Tools.GradientLabel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.tbf_PDFW_Keywords = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tbf_PDFW_Temat = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tbf_PDFW_Autor = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tbf_PDFW_Tytul = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GradientLabel11 = New Syncfusion.Windows.Forms.Tools.GradientLabel()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'tbf_AddTAM
        '
        resources.ApplyResources(Me.tbf_AddTAM, "tbf_AddTAM")
        Me.tbf_AddTAM.Name = "tbf_AddTAM"
        Me.ToolTip1.SetToolTip(Me.tbf_AddTAM, resources.GetString("tbf_AddTAM.ToolTip"))
        '
        'ButtonX_OK
        '
        resources.ApplyResources(Me.ButtonX_OK, "ButtonX_OK")
        Me.ButtonX_OK.Name = "ButtonX_OK"
        Me.ToolTip1.SetToolTip(Me.ButtonX_OK, resources.GetString("ButtonX_OK.ToolTip"))
        Me.ButtonX_OK.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel5
        '
        resources.ApplyResources(Me.TableLayoutPanel5, "TableLayoutPanel5")
        Me.TableLayoutPanel5.Controls.Add(Me.ButtonX_Anuluj, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.ButtonX_OK, 1, 0)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        '
        'ButtonX_Anuluj
        '
        Me.ButtonX_Anuluj.DialogResult = System.Windows.Forms.DialogResult.Cancel
        resources.ApplyResources(Me.ButtonX_Anuluj, "ButtonX_Anuluj")
        Me.ButtonX_Anuluj.Name = "ButtonX_Anuluj"
        Me.ButtonX_Anuluj.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel5)
        Me.Panel1.Controls.Add(Me.GradientLabel1)
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.tbf_AddTAM)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.GradientLabel11)
        Me.Panel1.Controls.Add(Me.TableLayoutPanel5)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label6)
        Me.Panel5.Controls.Add(Me.cmt_PdfVersion)
        resources.ApplyResources(Me.Panel5, "Panel5")
        Me.Panel5.Name = "Panel5"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'cmt_PdfVersion
        '
        resources.ApplyResources(Me.cmt_PdfVersion, "cmt_PdfVersion")
        Me.cmt_PdfVersion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmt_PdfVersion.FormattingEnabled = True
        Me.cmt_PdfVersion.Items.AddRange(New Object() {resources.GetString("cmt_PdfVersion.Items"), resources.GetString("cmt_PdfVersion.Items1"), resources.GetString("cmt_PdfVersion.Items2"), resources.GetString("cmt_PdfVersion.Items3"), resources.GetString("cmt_PdfVersion.Items4")})
        Me.cmt_PdfVersion.Name = "cmt_PdfVersion"
        '
        'GradientLabel1
        '
        Me.GradientLabel1.BackgroundColor = New Syncfusion.Drawing.BrushInfo(Syncfusion.Drawing.GradientStyle.None, System.Drawing.Color.Transparent, System.Drawing.Color.Transparent)
        Me.GradientLabel1.BeforeTouchSize = New System.Drawing.Size(417, 25)
        Me.GradientLabel1.BorderAppearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientLabel1.BorderSides = System.Windows.Forms.Border3DSide.Bottom
        resources.ApplyResources(Me.GradientLabel1, "GradientLabel1")
        Me.GradientLabel1.Name = "GradientLabel1"
        Me.GradientLabel1.ThemeName = "GradientLabel"
        '
        'Panel4
        '
        resources.ApplyResources(Me.Panel4, "Panel4")
        Me.Panel4.Name = "Panel4"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'Panel3
        '
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.Name = "Panel3"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.tbf_PDFW_Keywords)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.tbf_PDFW_Temat)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.tbf_PDFW_Autor)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.tbf_PDFW_Tytul)
        Me.Panel2.Controls.Add(Me.Label1)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Name = "Panel2"
        '
        'tbf_PDFW_Keywords
        '
        resources.ApplyResources(Me.tbf_PDFW_Keywords, "tbf_PDFW_Keywords")
        Me.tbf_PDFW_Keywords.Name = "tbf_PDFW_Keywords"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'tbf_PDFW_Temat
        '
        resources.ApplyResources(Me.tbf_PDFW_Temat, "tbf_PDFW_Temat")
        Me.tbf_PDFW_Temat.Name = "tbf_PDFW_Temat"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'tbf_PDFW_Autor
        '
        resources.ApplyResources(Me.tbf_PDFW_Autor, "tbf_PDFW_Autor")
        Me.tbf_PDFW_Autor.Name = "tbf_PDFW_Autor"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'tbf_PDFW_Tytul
        '
        resources.ApplyResources(Me.tbf_PDFW_Tytul, "tbf_PDFW_Tytul")
        Me.tbf_PDFW_Tytul.Name = "tbf_PDFW_Tytul"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'GradientLabel11
        '
        Me.GradientLabel11.BackgroundColor = New Syncfusion.Drawing.BrushInfo(Syncfusion.Drawing.GradientStyle.None, System.Drawing.Color.Transparent, System.Drawing.Color.Transparent)
        Me.GradientLabel11.BeforeTouchSize = New System.Drawing.Size(417, 25)
        Me.GradientLabel11.BorderAppearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientLabel11.BorderSides = System.Windows.Forms.Border3DSide.Bottom
        resources.ApplyResources(Me.GradientLabel11, "GradientLabel11")
        Me.GradientLabel11.Name = "GradientLabel11"
        Me.GradientLabel11.ThemeName = "GradientLabel"
        '
        'Form_Opcje
        '
        Me.AcceptButton = Me.ButtonX_OK
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.ButtonX_Anuluj
        resources.ApplyResources(Me, "$this")
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_Opcje"
        Me.ShowInTaskbar = False
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents TableLayoutPanel5 As TableLayoutPanel
    Friend WithEvents ButtonX_Anuluj As Button
    Friend WithEvents ButtonX_OK As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents tbf_AddTAM As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents tbf_PDFW_Keywords As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents tbf_PDFW_Temat As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents tbf_PDFW_Autor As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents tbf_PDFW_Tytul As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents GradientLabel11 As Syncfusion.Windows.Forms.Tools.GradientLabel
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Label6 As Label
    Friend WithEvents cmt_PdfVersion As ComboBox
    Friend WithEvents GradientLabel1 As Syncfusion.Windows.Forms.Tools.GradientLabel
    Friend WithEvents Panel4 As Panel
End Class
End Namespace
