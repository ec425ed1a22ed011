' Stand-in for the PDF engine ceTe.DynamicPDF (root namespace): document, page, page size and the
' document options, as far as the program calls them. Document.Draw writes a real PDF with PDFsharp.
Imports PdfSharp.Drawing

Namespace ceTe.DynamicPDF
    Public Enum PdfVersion
        v1_3 = 13
        v1_4 = 14
        v1_5 = 15
        v1_6 = 16
        v1_7 = 17
    End Enum

    Public Enum PdfFormat
        NotApplicable
        X4_2010
    End Enum

    Public Enum LineStyle
        Solid
    End Enum

    Public Class DocumentOptimization
        Friend ReadOnly Enabled As Boolean

        Public Sub New(enabled As Boolean)
            Me.Enabled = enabled
        End Sub
    End Class

    Public Class AreaDimensions
        Public Property Width As Single
        Public Property Height As Single

        Public Sub New(width As Single, height As Single)
            Me.Width = width
            Me.Height = height
        End Sub
    End Class

    Public Class Document
        Private Shared _licenseKey As String
        Public ReadOnly Property Pages As New List(Of Page)
        Public Property Producer As String = ""
        Public Property Creator As String = ""
        Public Property Author As String = ""
        Public Property Title As String = ""
        Public Property Subject As String = ""
        Public Property Keywords As String = ""
        Public Property Optimization As DocumentOptimization
        Public Property PdfVersion As PdfVersion = PdfVersion.v1_4
        Public Property PdfFormat As PdfFormat = PdfFormat.NotApplicable

        ' The key is kept; nothing checks it.
        Public Shared Sub AddLicense(key As String)
            _licenseKey = key
        End Sub

        Public Sub Draw(filePath As String)
            Dim s As New IO.MemoryStream()
            Draw(s)
            IO.File.WriteAllBytes(filePath, s.ToArray())
        End Sub

        ' The stream is left open, positioned after the PDF.
        Public Sub Draw(stream As IO.Stream)
            Dim pdf As New PdfSharp.Pdf.PdfDocument()
            pdf.Version = PdfVersion
            pdf.Info.Elements.SetString("/Producer", Producer)
            pdf.Info.Creator = Creator
            pdf.Info.Author = Author
            pdf.Info.Title = Title
            pdf.Info.Subject = Subject
            pdf.Info.Keywords = Keywords
            ' Colours are written as CMYK (an RGB colour converted): PDFsharp writes one colour model per
            ' document, and the marks are for print.
            pdf.Options.ColorMode = PdfSharp.Pdf.PdfColorMode.Cmyk
            If Optimization IsNot Nothing Then pdf.Options.CompressContentStreams = Optimization.Enabled
            For Each p In Pages
                p.DrawOn(pdf)
            Next
            pdf.Save(stream, False)
        End Sub
    End Class

    Public Class Page
        Public ReadOnly Property Dimensions As AreaDimensions
        Public ReadOnly Property Elements As New List(Of PageElements.PageElement)
        Private ReadOnly _margin As Single

        Public Sub New(width As Single, height As Single, margin As Single)
            Dimensions = New AreaDimensions(width, height)
            _margin = margin
        End Sub

        Friend Overridable Function AddTo(pdf As PdfSharp.Pdf.PdfDocument) As PdfSharp.Pdf.PdfPage
            Dim p = pdf.AddPage()
            p.Width = XUnit.FromPoint(Dimensions.Width)
            p.Height = XUnit.FromPoint(Dimensions.Height)
            Return p
        End Function

        ' Elements are placed from the top-left corner inside the margin, y down, in points.
        Friend Sub DrawOn(pdf As PdfSharp.Pdf.PdfDocument)
            Dim p = AddTo(pdf)
            If Elements.Count = 0 Then Return
            Using g = XGraphics.FromPdfPage(p)
                g.TranslateTransform(_margin, _margin)
                For Each e In Elements
                    e.Draw(g)
                Next
            End Using
        End Sub
    End Class
End Namespace
