' Stand-in for the colours of the PDF engine ceTe.DynamicPDF (RGB, CMYK, spot colour and its ink), mapped to
' PDFsharp colours. A spot colour is drawn with its ink's alternate colour at its tint.
' ToString gives the colour model ("RGB", "CMYK", "Spot"), which the program stores in its settings.
Imports PdfSharp.Drawing

Namespace ceTe.DynamicPDF
    Public MustInherit Class Color
        Friend MustOverride Function ToXColor() As XColor
    End Class

    Public Class RgbColor
        Inherits Color
        Private ReadOnly _r, _g, _b As Byte

        Public Shared ReadOnly Property DarkOrange As New RgbColor(255, 140, 0)
        Public Shared ReadOnly Property DarkGray As New RgbColor(169, 169, 169)

        Public Sub New(r As Byte, g As Byte, b As Byte)
            _r = r
            _g = g
            _b = b
        End Sub

        Friend Overrides Function ToXColor() As XColor
            Return XColor.FromArgb(_r, _g, _b)
        End Function

        Public Overrides Function ToString() As String
            Return "RGB"
        End Function
    End Class

    ' Components run from 0 to 1.
    Public Class CmykColor
        Inherits Color
        Private ReadOnly _c, _m, _y, _k As Single

        Public Sub New(c As Single, m As Single, y As Single, k As Single)
            _c = c
            _m = m
            _y = y
            _k = k
        End Sub

        Friend Overrides Function ToXColor() As XColor
            Return XColor.FromCmyk(_c, _m, _y, _k)
        End Function

        Public Overrides Function ToString() As String
            Return "CMYK"
        End Function
    End Class

    Public Class SpotColorInk
        Public ReadOnly Property Name As String
        Friend ReadOnly Alternate As Color

        Public Sub New(name As String, alternate As Color)
            Me.Name = name
            Me.Alternate = alternate
        End Sub
    End Class

    Public Class SpotColor
        Inherits Color
        Private ReadOnly _tint As Single
        Private ReadOnly _ink As SpotColorInk

        Public Sub New(tint As Single, ink As SpotColorInk)
            _tint = tint
            _ink = ink
        End Sub

        Friend Overrides Function ToXColor() As XColor
            Dim a = _ink.Alternate.ToXColor()
            Return XColor.FromCmyk(a.C * _tint, a.M * _tint, a.Y * _tint, a.K * _tint)
        End Function

        Public Overrides Function ToString() As String
            Return "Spot"
        End Function
    End Class
End Namespace
