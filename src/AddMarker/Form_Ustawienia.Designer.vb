Namespace AddMarker
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Ustawienia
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Ustawienia))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.tb_Note = New System.Windows.Forms.TextBox()
        Me.GradientLabel1 = New Syncfusion.Windows.Forms.Tools.GradientLabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Rb3 = New System.Windows.Forms.RadioButton()
        Me.Rb4 = New System.Windows.Forms.RadioButton()
        Me.Rb2 = New System.Windows.Forms.RadioButton()
        Me.Rb0 = New System.Windows.Forms.RadioButton()
        Me.Rb9 = New System.Windows.Forms.RadioButton()
        Me.Rb8 = New System.Windows.Forms.RadioButton()
        Me.Rb7 = New System.Windows.Forms.RadioButton()
        Me.Rb6 = New System.Windows.Forms.RadioButton()
        Me.Rb5 = New System.Windows.Forms.RadioButton()
        Me.Rb1 = New System.Windows.Forms.RadioButton()
        Me.GradientLabel11 = New Syncfusion.Windows.Forms.Tools.GradientLabel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.ButtonOpen = New System.Windows.Forms.Button()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.GradientLabel2 = New Syncfusion.Windows.Forms.Tools.GradientLabel()
        Me.ButtonAnuluj = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ButtonAnuluj)
        Me.Panel1.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel1.Controls.Add(Me.GradientLabel2)
        Me.Panel1.Controls.Add(Me.tb_Note)
        Me.Panel1.Controls.Add(Me.GradientLabel1)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.GradientLabel11)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'tb_Note
        '
        resources.ApplyResources(Me.tb_Note, "tb_Note")
        Me.tb_Note.Name = "tb_Note"
        '
        'GradientLabel1
        '
        Me.GradientLabel1.BackgroundColor = New Syncfusion.Drawing.BrushInfo(Syncfusion.Drawing.GradientStyle.Vertical, System.Drawing.Color.Transparent, System.Drawing.Color.Transparent)
        Me.GradientLabel1.BeforeTouchSize = New System.Drawing.Size(411, 25)
        Me.GradientLabel1.BorderAppearance = System.Windows.Forms.BorderStyle.None
        Me.GradientLabel1.BorderSides = System.Windows.Forms.Border3DSide.Bottom
        resources.ApplyResources(Me.GradientLabel1, "GradientLabel1")
        Me.GradientLabel1.Name = "GradientLabel1"
        Me.GradientLabel1.ThemeName = "Metro"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.TableLayoutPanel2)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Name = "Panel2"
        '
        'TableLayoutPanel2
        '
        resources.ApplyResources(Me.TableLayoutPanel2, "TableLayoutPanel2")
        Me.TableLayoutPanel2.Controls.Add(Me.Rb3, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Rb4, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Rb2, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Rb0, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Rb9, 5, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Rb8, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Rb7, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Rb6, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Rb5, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Rb1, 0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        '
        'Rb3
        '
        resources.ApplyResources(Me.Rb3, "Rb3")
        Me.Rb3.Name = "Rb3"
        Me.Rb3.TabStop = True
        Me.Rb3.UseVisualStyleBackColor = True
        '
        'Rb4
        '
        resources.ApplyResources(Me.Rb4, "Rb4")
        Me.Rb4.Name = "Rb4"
        Me.Rb4.TabStop = True
        Me.Rb4.UseVisualStyleBackColor = True
        '
        'Rb2
        '
        resources.ApplyResources(Me.Rb2, "Rb2")
        Me.Rb2.Name = "Rb2"
        Me.Rb2.TabStop = True
        Me.Rb2.UseVisualStyleBackColor = True
        '
        'Rb0
        '
        resources.ApplyResources(Me.Rb0, "Rb0")
        Me.Rb0.Name = "Rb0"
        Me.Rb0.TabStop = True
        Me.Rb0.UseVisualStyleBackColor = True
        '
        'Rb9
        '
        resources.ApplyResources(Me.Rb9, "Rb9")
        Me.Rb9.Name = "Rb9"
        Me.Rb9.TabStop = True
        Me.Rb9.UseVisualStyleBackColor = True
        '
        'Rb8
        '
        resources.ApplyResources(Me.Rb8, "Rb8")
        Me.Rb8.Name = "Rb8"
        Me.Rb8.TabStop = True
        Me.Rb8.UseVisualStyleBackColor = True
        '
        'Rb7
        '
        resources.ApplyResources(Me.Rb7, "Rb7")
        Me.Rb7.Name = "Rb7"
        Me.Rb7.TabStop = True
        Me.Rb7.UseVisualStyleBackColor = True
        '
        'Rb6
        '
        resources.ApplyResources(Me.Rb6, "Rb6")
        Me.Rb6.Name = "Rb6"
        Me.Rb6.TabStop = True
        Me.Rb6.UseVisualStyleBackColor = True
        '
        'Rb5
        '
        resources.ApplyResources(Me.Rb5, "Rb5")
        Me.Rb5.Name = "Rb5"
        Me.Rb5.TabStop = True
        Me.Rb5.UseVisualStyleBackColor = True
        '
        'Rb1
        '
        resources.ApplyResources(Me.Rb1, "Rb1")
        Me.Rb1.Name = "Rb1"
        Me.Rb1.TabStop = True
        Me.Rb1.UseVisualStyleBackColor = True
        '
        'GradientLabel11
        '
        Me.GradientLabel11.BackgroundColor = New Syncfusion.Drawing.BrushInfo(Syncfusion.Drawing.GradientStyle.Vertical, System.Drawing.Color.Transparent, System.Drawing.Color.Transparent)
        Me.GradientLabel11.BeforeTouchSize = New System.Drawing.Size(411, 25)
        Me.GradientLabel11.BorderAppearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientLabel11.BorderSides = System.Windows.Forms.Border3DSide.Bottom
        resources.ApplyResources(Me.GradientLabel11, "GradientLabel11")
        Me.GradientLabel11.Name = "GradientLabel11"
        Me.GradientLabel11.ThemeName = "Metro"
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonOpen, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonSave, 1, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'ButtonOpen
        '
        Me.ButtonOpen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        resources.ApplyResources(Me.ButtonOpen, "ButtonOpen")
        Me.ButtonOpen.Image = My.Resources.Resources.folder_otwarty1
        Me.ButtonOpen.Name = "ButtonOpen"
        Me.ButtonOpen.UseVisualStyleBackColor = True
        '
        'ButtonSave
        '
        resources.ApplyResources(Me.ButtonSave, "ButtonSave")
        Me.ButtonSave.Image = My.Resources.Resources.FloppyIcon
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.UseVisualStyleBackColor = True
        '
        'GradientLabel2
        '
        Me.GradientLabel2.BackgroundColor = New Syncfusion.Drawing.BrushInfo(Syncfusion.Drawing.GradientStyle.Vertical, System.Drawing.Color.Transparent, System.Drawing.Color.Transparent)
        Me.GradientLabel2.BeforeTouchSize = New System.Drawing.Size(411, 38)
        Me.GradientLabel2.BorderAppearance = System.Windows.Forms.BorderStyle.None
        Me.GradientLabel2.BorderSides = System.Windows.Forms.Border3DSide.Bottom
        resources.ApplyResources(Me.GradientLabel2, "GradientLabel2")
        Me.GradientLabel2.ForeColor = System.Drawing.Color.DimGray
        Me.GradientLabel2.Name = "GradientLabel2"
        Me.GradientLabel2.ThemeName = "Metro"
        '
        'ButtonAnuluj
        '
        Me.ButtonAnuluj.DialogResult = System.Windows.Forms.DialogResult.Cancel
        resources.ApplyResources(Me.ButtonAnuluj, "ButtonAnuluj")
        Me.ButtonAnuluj.Name = "ButtonAnuluj"
        Me.ButtonAnuluj.UseVisualStyleBackColor = True
        '
        'Form_Ustawienia
        '
        Me.AcceptButton = Me.ButtonOpen
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.ButtonAnuluj
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_Ustawienia"
        Me.ShowInTaskbar = False
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents tb_Note As TextBox
    Friend WithEvents GradientLabel1 As Syncfusion.Windows.Forms.Tools.GradientLabel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents Rb3 As RadioButton
    Friend WithEvents Rb4 As RadioButton
    Friend WithEvents Rb2 As RadioButton
    Friend WithEvents Rb0 As RadioButton
    Friend WithEvents Rb9 As RadioButton
    Friend WithEvents Rb8 As RadioButton
    Friend WithEvents Rb7 As RadioButton
    Friend WithEvents Rb6 As RadioButton
    Friend WithEvents Rb5 As RadioButton
    Friend WithEvents Rb1 As RadioButton
    Friend WithEvents GradientLabel11 As Syncfusion.Windows.Forms.Tools.GradientLabel
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents ButtonOpen As Button
    Friend WithEvents ButtonSave As Button
    Friend WithEvents GradientLabel2 As Syncfusion.Windows.Forms.Tools.GradientLabel
    Friend WithEvents ButtonAnuluj As Button
End Class
End Namespace
