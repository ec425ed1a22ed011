' Stand-in for ceTe.DynamicPDF.Merger of the PDF engine: reads an existing PDF (PDFsharp, import mode), places one
' of its pages on a page (ImportedPageArea, as a PDFsharp form) and appends whole files (MergeDocument).
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf.IO

Namespace ceTe.DynamicPDF.Merger
    Public Class PdfDocument
        Private ReadOnly _filePath As String
        Private ReadOnly _pdf As Global.PdfSharp.Pdf.PdfDocument

        Public Sub New(filePath As String)
            _filePath = filePath
            _pdf = PdfReader.Open(filePath, PdfDocumentOpenMode.Import)
        End Sub

        Public ReadOnly Property Pages As Global.PdfSharp.Pdf.PdfPages
            Get
                Return _pdf.Pages
            End Get
        End Property

        ' Page numbers start at 1.
        Public Function GetPage(pageNumber As Integer) As PdfPage
            Return New PdfPage(_filePath, pageNumber, _pdf.Pages(pageNumber - 1))
        End Function
    End Class

    Public Class PdfPage
        Friend ReadOnly FilePath As String
        Friend ReadOnly Number As Integer
        Friend ReadOnly Page As Global.PdfSharp.Pdf.PdfPage

        Friend Sub New(filePath As String, number As Integer, page As Global.PdfSharp.Pdf.PdfPage)
            Me.FilePath = filePath
            Me.Number = number
            Me.Page = page
        End Sub
    End Class

    ' A page of an existing PDF, taken over whole into the document it is added to.
    Public Class ImportedPage
        Inherits Page
        Private ReadOnly _page As PdfPage

        Public Sub New(page As PdfPage)
            MyBase.New(CSng(page.Page.Width.Point), CSng(page.Page.Height.Point), 0)
            _page = page
        End Sub

        Friend Overrides Function AddTo(pdf As Global.PdfSharp.Pdf.PdfDocument) As Global.PdfSharp.Pdf.PdfPage
            Return pdf.AddPage(_page.Page)
        End Function
    End Class

    ' A page of an existing PDF drawn into the box X, Y, Width, Height, turned clockwise by Angle degrees
    ' about (X, Y). The box starts as the page size times the scale. The file is read when the area is drawn;
    ' a missing file gives a 0 x 0 area (start-up builds one before its file is known to exist).
    Public Class ImportedPageArea
        Inherits PageElements.PageElement
        Private ReadOnly _filePath As String
        Private ReadOnly _pageNumber As Integer
        Public Property X As Single
        Public Property Y As Single
        Public Property Width As Single
        Public Property Height As Single
        Public Property Angle As Single

        Public Sub New(filePath As String, pageNumber As Integer, x As Single, y As Single, Optional scale As Single = 1)
            _filePath = filePath
            _pageNumber = pageNumber
            Me.X = x
            Me.Y = y
            If IO.File.Exists(filePath) Then
                Dim form = SourceForm()
                Width = CSng(form.PointWidth * scale)
                Height = CSng(form.PointHeight * scale)
            End If
        End Sub

        Public Sub New(page As PdfPage, x As Single, y As Single, scale As Single)
            Me.New(page.FilePath, page.Number, x, y, scale)
        End Sub

        Private Function SourceForm() As XPdfForm
            Dim form = XPdfForm.FromFile(_filePath)
            form.PageNumber = _pageNumber
            Return form
        End Function

        Friend Overrides Sub Draw(g As XGraphics)
            Dim state = g.Save()
            g.TranslateTransform(X, Y)
            g.RotateTransform(Angle)
            g.DrawImage(SourceForm(), 0, 0, Width, Height)
            g.Restore(state)
        End Sub
    End Class

    Public Class MergeDocument
        Inherits Document

        ' Every page of the file is added.
        Public Sub Append(filePath As String)
            Dim source As New PdfDocument(filePath)
            For n = 1 To source.Pages.Count
                Pages.Add(New ImportedPage(source.GetPage(n)))
            Next
        End Sub
    End Class
End Namespace
