Namespace AddMarker
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogForm))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.ButtonX1 = New System.Windows.Forms.Button()
        Me.ButtonX2 = New System.Windows.Forms.Button()
        Me.ButtonX3 = New System.Windows.Forms.Button()
        Me.ChB_NiePokazujKomunikatu = New System.Windows.Forms.CheckBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LabelX_komunikat = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonX1, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonX2, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonX3, 3, 1)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'ButtonX1
        '
        resources.ApplyResources(Me.ButtonX1, "ButtonX1")
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.UseVisualStyleBackColor = True
        '
        'ButtonX2
        '
        resources.ApplyResources(Me.ButtonX2, "ButtonX2")
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.UseVisualStyleBackColor = True
        '
        'ButtonX3
        '
        resources.ApplyResources(Me.ButtonX3, "ButtonX3")
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.UseVisualStyleBackColor = True
        '
        'ChB_NiePokazujKomunikatu
        '
        resources.ApplyResources(Me.ChB_NiePokazujKomunikatu, "ChB_NiePokazujKomunikatu")
        Me.ChB_NiePokazujKomunikatu.ForeColor = System.Drawing.Color.Black
        Me.ChB_NiePokazujKomunikatu.Name = "ChB_NiePokazujKomunikatu"
        Me.ChB_NiePokazujKomunikatu.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Image = Global.My.Resources.Resources.Warning64
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'LabelX_komunikat
        '
        resources.ApplyResources(Me.LabelX_komunikat, "LabelX_komunikat")
        Me.LabelX_komunikat.ForeColor = System.Drawing.Color.Black
        Me.LabelX_komunikat.Name = "LabelX_komunikat"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.LabelX_komunikat)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.ChB_NiePokazujKomunikatu)
        Me.Panel1.Controls.Add(Me.TableLayoutPanel1)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'DialogForm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        resources.ApplyResources(Me, "$this")
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogForm"
        Me.ShowInTaskbar = False
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents ChB_NiePokazujKomunikatu As CheckBox
    Friend WithEvents ButtonX1 As Button
    Friend WithEvents ButtonX2 As Button
    Friend WithEvents ButtonX3 As Button
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents LabelX_komunikat As Label
    Friend WithEvents Panel1 As Panel
End Class
End Namespace
