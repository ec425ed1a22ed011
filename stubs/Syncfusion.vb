' Stand-in for the Syncfusion WinForms controls (Syncfusion.Windows.Forms, .Tools, Syncfusion.Drawing):
' plain WinForms controls that keep what the designers set on them. Only the members the program uses.
Namespace Syncfusion.Drawing
    Public Enum GradientStyle
        None
        Vertical
    End Enum

    Public Class BrushInfo
        Public ReadOnly Style As GradientStyle, ForeColor, BackColor As Color

        Public Sub New(style As GradientStyle, foreColor As Color, backColor As Color)
            Me.Style = style : Me.ForeColor = foreColor : Me.BackColor = backColor
        End Sub
    End Class
End Namespace

Namespace Syncfusion.Windows.Forms
    Public Enum OfficeScrollBars
        Metro
    End Enum

    Public Enum Office2007Theme
        [Default]
    End Enum

    Public Enum Office2010ColorScheme
        [Default]
    End Enum

    Public Enum VisualStyle
        Metro
    End Enum
End Namespace

Namespace Syncfusion.Windows.Forms.Tools
    Public Class GradientLabel
        Inherits Label
        Public BackgroundColor As Syncfusion.Drawing.BrushInfo
        Public BeforeTouchSize As Size
        Public BorderAppearance As BorderStyle
        Public BorderSides As Border3DSide
        Public ThemeName As String
    End Class

    Public Class CheckBoxAdv
        Inherits CheckBox
        Implements System.ComponentModel.ISupportInitialize
        Public BeforeTouchSize, ImageCheckBoxSize As Size
        Public BorderColor, HotBorderColor As Color
        Public CanApplyTheme, ImageCheckBox As Boolean
        Public CheckedImage, UncheckedImage As Image
        Public ThemeName As String
        Public BorderStyle As BorderStyle

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RadioButtonAdv
        Inherits RadioButton
        Implements System.ComponentModel.ISupportInitialize
        Public BeforeTouchSize, ImageCheckBoxSize As Size
        Public CheckedImage, UncheckedImage As Image
        Public ImageCheckBox, ThemesEnabled, UseGDITextRendering As Boolean
        Public MetroColor As Color
        Public TextContentAlignment As ContentAlignment
        Public Event CheckChanged As EventHandler

        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            MyBase.OnCheckedChanged(e)
            RaiseEvent CheckChanged(Me, e)
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    ' The item is its own header button in the bar; Client is the panel shown while it is selected.
    Public Class GroupBarItem
        Inherits Button
        Public Client As Control
        Public ClientBorderColors As BorderColors

        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            Dim bar = TryCast(Parent, GroupBar)
            If bar IsNot Nothing Then bar.SelectedItem = bar.GroupBarItems.IndexOf(Me)
        End Sub
    End Class

    Public Class BorderColors
        Public ReadOnly Left, Top, Right, Bottom As Color

        Public Sub New(left As Color, top As Color, right As Color, bottom As Color)
            Me.Left = left : Me.Top = top : Me.Right = right : Me.Bottom = bottom
        End Sub
    End Class

    Public Class GroupBarCollapsedViewStyle
        Public SelectedBackColor As Color
    End Class

    Public Class GroupBarItemStyle
        Public BorderThickness As Integer
        Public SelectedBackColor, SelectedForeColor As Color
    End Class

    Public Class GroupBarStackedViewStyle
        Public CollapsedItemsPanelBackColor, HeaderBackColor As Color
    End Class

    Public Class GroupBarThemeStyle
        Public BorderThickness As Integer
        Public ReadOnly CollapsedViewStyle As New GroupBarCollapsedViewStyle
        Public ReadOnly ItemStyle As New GroupBarItemStyle
        Public ReadOnly StackedViewStyle As New GroupBarStackedViewStyle
    End Class

    ' A panel holding one header button per item: the headers up to the selected one at the top, the
    ' selected item's Client below them, the remaining headers at the bottom.
    Public Class GroupBar
        Inherits Panel
        Implements System.ComponentModel.ISupportInitialize
        Public BeforeTouchSize, PopupClientSize As Size
        Public BorderColor, Splittercolor As Color
        Public CollapseImage, ExpandImage As Image
        Public ExpandButtonToolTip, GroupBarDropDownToolTip, MinimizeButtonToolTip, NavigationPaneTooltip, ThemeName As String
        Public FlatLook, IndexOnVisibleItems, ShowNavigationPane, SmartSizeBox, ThemesEnabled As Boolean
        Public GridOfficeScrollBars As OfficeScrollBars
        Public Office2007Theme As Office2007Theme
        Public Office2010ScrollBarsColorScheme As Office2010ColorScheme
        Public VisualStyle As VisualStyle
        Public ReadOnly ThemeStyle As New GroupBarThemeStyle
        Public ReadOnly GroupBarItems As New List(Of GroupBarItem)
        Public Event GroupBarItemSelected As EventHandler
        Private _selectedItem As Integer

        Public Property SelectedItem As Integer
            Get
                Return _selectedItem
            End Get
            Set(value As Integer)
                If value = _selectedItem Then Return
                _selectedItem = value
                PerformLayout()
                RaiseEvent GroupBarItemSelected(Me, EventArgs.Empty)
            End Set
        End Property

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            Const h As Integer = 28
            Dim bottom = ClientSize.Height - (GroupBarItems.Count - _selectedItem - 1) * h
            For i = 0 To GroupBarItems.Count - 1
                Dim item = GroupBarItems(i)
                If item.Parent IsNot Me Then Controls.Add(item)
                item.SetBounds(0, If(i <= _selectedItem, i * h, bottom + (i - _selectedItem - 1) * h), ClientSize.Width, h)
                If item.Client Is Nothing Then Continue For
                If item.Client.Parent IsNot Me Then Controls.Add(item.Client)
                item.Client.Visible = (i = _selectedItem)
                If i = _selectedItem Then item.Client.SetBounds(0, (i + 1) * h, ClientSize.Width, bottom - (i + 1) * h)
            Next
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    Public Enum TabSizeMode
        Fixed = System.Windows.Forms.TabSizeMode.Fixed
    End Enum

    Public Class TabRendererOffice2016Colorful
    End Class

    Public Class TabControlAdv
        Inherits TabControl
        Implements System.ComponentModel.ISupportInitialize
        Public BeforeTouchSize As Size
        Public TabStyle As Type
        Public ThemeName As String
        Public TextAlignment, TextLineAlignment As StringAlignment

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class TabPageAdv
        Inherits TabPage
        Public Image As Image
        Public ImageSize As Size
        Public ShowCloseButton, ThemesEnabled As Boolean
    End Class

    Public Class StatusStripProgressBar
        Inherits ToolStripProgressBar
    End Class

    Public Class ProgressBarAdv
        Inherits ProgressBar
    End Class

    ' Lower case as the designer writes it.
    Public Class toolstripitem
        Inherits System.Windows.Forms.ToolStripItem
    End Class
End Namespace
