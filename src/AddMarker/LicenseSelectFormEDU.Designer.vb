Namespace AddMarker
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LicenseSelectFormEDU
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LicenseSelectFormEDU))
        Me.serverPortUpDown = New System.Windows.Forms.NumericUpDown()
        Me.serverPortLabel = New System.Windows.Forms.Label()
        Me.serverAddressLabel = New System.Windows.Forms.Label()
        Me.tlp1 = New System.Windows.Forms.TableLayoutPanel()
        Me.serverAddressText = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TableLayoutPanel12 = New System.Windows.Forms.TableLayoutPanel()
        Me.formCancelButton = New System.Windows.Forms.Button()
        Me.okButton2 = New System.Windows.Forms.Button()
        Me.ButtonEgzamin = New System.Windows.Forms.Button()
        Me.licenseServerBox = New Syncfusion.Windows.Forms.Tools.GradientLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        CType(Me.serverPortUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlp1.SuspendLayout()
        Me.TableLayoutPanel12.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'serverPortUpDown
        '
        resources.ApplyResources(Me.serverPortUpDown, "serverPortUpDown")
        Me.serverPortUpDown.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.serverPortUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.serverPortUpDown.Name = "serverPortUpDown"
        Me.serverPortUpDown.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'serverPortLabel
        '
        resources.ApplyResources(Me.serverPortLabel, "serverPortLabel")
        Me.serverPortLabel.Name = "serverPortLabel"
        '
        'serverAddressLabel
        '
        resources.ApplyResources(Me.serverAddressLabel, "serverAddressLabel")
        Me.serverAddressLabel.Name = "serverAddressLabel"
        '
        'tlp1
        '
        resources.ApplyResources(Me.tlp1, "tlp1")
        Me.tlp1.Controls.Add(Me.serverPortUpDown, 1, 1)
        Me.tlp1.Controls.Add(Me.serverAddressLabel, 0, 0)
        Me.tlp1.Controls.Add(Me.serverPortLabel, 0, 1)
        Me.tlp1.Controls.Add(Me.serverAddressText, 1, 0)
        Me.tlp1.Name = "tlp1"
        '
        'serverAddressText
        '
        resources.ApplyResources(Me.serverAddressText, "serverAddressText")
        Me.serverAddressText.Name = "serverAddressText"
        '
        'TableLayoutPanel12
        '
        resources.ApplyResources(Me.TableLayoutPanel12, "TableLayoutPanel12")
        Me.TableLayoutPanel12.Controls.Add(Me.okButton2, 2, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.ButtonEgzamin, 2, 1)
        Me.TableLayoutPanel12.Controls.Add(Me.formCancelButton, 0, 0)
        Me.TableLayoutPanel12.Name = "TableLayoutPanel12"
        '
        'formCancelButton
        '
        Me.formCancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        resources.ApplyResources(Me.formCancelButton, "formCancelButton")
        Me.formCancelButton.Name = "formCancelButton"
        Me.formCancelButton.UseVisualStyleBackColor = True
        '
        'okButton2
        '
        resources.ApplyResources(Me.okButton2, "okButton2")
        Me.okButton2.Name = "okButton2"
        Me.okButton2.UseVisualStyleBackColor = True
        '
        'ButtonEgzamin
        '
        resources.ApplyResources(Me.ButtonEgzamin, "ButtonEgzamin")
        Me.ButtonEgzamin.Name = "ButtonEgzamin"
        Me.ButtonEgzamin.UseVisualStyleBackColor = True
        '
        'licenseServerBox
        '
        Me.licenseServerBox.BackgroundColor = New Syncfusion.Drawing.BrushInfo(Syncfusion.Drawing.GradientStyle.Vertical, System.Drawing.Color.Transparent, System.Drawing.Color.Transparent)
        Me.licenseServerBox.BeforeTouchSize = New System.Drawing.Size(495, 25)
        Me.licenseServerBox.BorderAppearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.licenseServerBox.BorderSides = System.Windows.Forms.Border3DSide.Bottom
        resources.ApplyResources(Me.licenseServerBox, "licenseServerBox")
        Me.licenseServerBox.Name = "licenseServerBox"
        Me.licenseServerBox.ThemeName = "Default"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.tlp1)
        Me.Panel1.Controls.Add(Me.TableLayoutPanel12)
        Me.Panel1.Controls.Add(Me.licenseServerBox)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'LicenseSelectFormEDU
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.formCancelButton
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LicenseSelectFormEDU"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        CType(Me.serverPortUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlp1.ResumeLayout(False)
        Me.tlp1.PerformLayout()
        Me.TableLayoutPanel12.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents serverPortUpDown As System.Windows.Forms.NumericUpDown
    Private WithEvents serverPortLabel As System.Windows.Forms.Label
    Private WithEvents serverAddressLabel As System.Windows.Forms.Label
    Friend WithEvents tlp1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TableLayoutPanel12 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents licenseServerBox As Syncfusion.Windows.Forms.Tools.GradientLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents serverAddressText As System.Windows.Forms.TextBox
    Friend WithEvents formCancelButton As System.Windows.Forms.Button
    Friend WithEvents okButton2 As System.Windows.Forms.Button
    Friend WithEvents ButtonEgzamin As System.Windows.Forms.Button

End Class
End Namespace
