' Stand-in for the PDF viewer controls ceTe.DynamicPDF.Viewer (PdfViewer) and O2S.Components.PDFView4NET
' (PDFPageView, PDFDocument). They render nothing: they keep what is loaded (file or stream, page count,
' counted with PDFsharp) and the values set on them, and show the file name and page count as text.
Namespace ceTe.DynamicPDF.Viewer
    Public Enum Units
        Centimeter
    End Enum

    Public Enum PageDisplayMode
        SinglePage
    End Enum

    Public Enum NavigationPane
        None
    End Enum

    ' The program sets 0, 1 and 2 from its actual size, fit width and fit page buttons.
    Public Enum Zoom
        ActualSize
        FitWidth
        FitPage
        FixedPercentage
    End Enum

    Public Class View
        Friend ZoomMode As Zoom, ZoomPercent As Single
    End Class

    Public Class ContextMenuShowingEventArgs
        Inherits System.ComponentModel.CancelEventArgs
    End Class

    Public Class PdfViewer
        Inherits Control
        Public DisplayUnit As Units
        Public FocusBorderColor, PageColor, TextSelectionColor As System.Drawing.Color
        Public FocusBorderWidth, InitialPage, NavigationPanelWidth, CursorMode As Integer
        Public InitialOrientation, RightToLeftText As Object
        Public InitialPageMode As PageDisplayMode
        Public InitialVisibleNavigationPane, VisibleNavigationPane As NavigationPane
        Public InitialZoomMode As Zoom
        Public InitialZoomPercent As Single
        Public ShowBookmarkIcon, ShowHorizontalScrollbar, ShowNavigationPanel, ShowStatusBar, ShowThumbnailIcon, ShowToolbar, ShowToolStrip, ShowVerticalScrollbar As Boolean
        Public Event ContextMenuShowing(sender As Object, e As ContextMenuShowingEventArgs)
        Private Shared _licenseKey As String
        Private _source As String, _pageCount As Integer, _zoomMode As Zoom, _zoomPercent As Single = 1

        Public Sub New()
            ResizeRedraw = True
        End Sub

        Public Shared Sub AddLicense(key As String)
            _licenseKey = key
        End Sub

        Public Property ZoomMode As Zoom
            Get
                Return _zoomMode
            End Get
            Set(value As Zoom)
                _zoomMode = value : Invalidate()
            End Set
        End Property

        Public Property ZoomPercent As Single
            Get
                Return _zoomPercent
            End Get
            Set(value As Single)
                _zoomPercent = value : Invalidate()
            End Set
        End Property

        Public Sub Open(filePath As String)
            Using s = System.IO.File.OpenRead(filePath)
                Open(s)
            End Using
            _source = filePath
        End Sub

        Public Sub Open(stream As System.IO.Stream)
            Using d = PdfSharp.Pdf.IO.PdfReader.Open(stream, PdfSharp.Pdf.IO.PdfDocumentOpenMode.Import)
                _pageCount = d.PageCount
            End Using
            _source = "(stream)"
            Invalidate()
        End Sub

        Public Sub Close()
            _source = Nothing : _pageCount = 0 : Invalidate()
        End Sub

        Public Function GetCurrentView() As View
            Return New View With {.ZoomMode = _zoomMode, .ZoomPercent = _zoomPercent}
        End Function

        Public Sub Navigate(view As View, x As Integer, y As Integer)
            ZoomMode = view.ZoomMode : ZoomPercent = view.ZoomPercent
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            If e.Button = MouseButtons.Right Then RaiseEvent ContextMenuShowing(Me, New ContextMenuShowingEventArgs)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If _source Is Nothing Then Return
            Dim info = String.Format("{0}: {1} page(s), zoom {2} {3:P0}", System.IO.Path.GetFileName(_source), _pageCount, _zoomMode, _zoomPercent)
            TextRenderer.DrawText(e.Graphics, info, Font, ClientRectangle, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.WordBreak)
        End Sub
    End Class
End Namespace

Namespace O2S.Components.PDFView4NET
    Public Enum PDFPageDisplayLayout
        OneColumn
    End Enum

    Public Enum PDFRenderingProgressDisplayMode
        None
    End Enum

    Public Enum UserInteractiveWorkMode
        Pan
    End Enum

    Public Enum PDFZoomMode
        ZoomToFit
    End Enum

    Public Enum PDFPageLayout
        SinglePage
    End Enum

    Public Enum PDFPageMode
        UseNone
    End Enum

    Public Class PDFDocument
        Inherits System.ComponentModel.Component
        Public Metadata As Object
        Public PageLayout As PDFPageLayout
        Public PageMode As PDFPageMode
        Public PrerenderDocumentPages As Boolean
        Public SerialNumber As String
        Public ReadOnly Property PageCount As Integer
        Friend View As Control

        Public Sub New(container As System.ComponentModel.IContainer)
            container.Add(Me)
        End Sub

        Public Sub Load(stream As System.IO.Stream)
            stream.Position = 0
            Using d = PdfSharp.Pdf.IO.PdfReader.Open(stream, PdfSharp.Pdf.IO.PdfDocumentOpenMode.Import)
                _PageCount = d.PageCount
            End Using
            If View IsNot Nothing Then View.Invalidate()
        End Sub
    End Class

    Public Class PDFPageView
        Inherits UserControl
        Public ActivePageBorderColor, PageBorderColor, RenderingProgressColor, RequiredFormFieldHighlightColor As System.Drawing.Color
        Public CacheRenderedPages, DownscaleLargeImages, EnableKeyboardScroll, EnableRepeatedKeys, RenderPageOnZoomOut, ShowAnnotations As Boolean
        Public DefaultEllipseAnnotationBorderWidth, DefaultInkAnnotationWidth, DefaultRectangleAnnotationBorderWidth As Double
        Public MouseWheelScrollDelta, PageNumber As Integer
        Public PageDisplayLayout As PDFPageDisplayLayout
        Public RenderingProgressDisplay As PDFRenderingProgressDisplayMode
        Public ScrollPosition As System.Drawing.Point
        Public SubstituteFonts As Object
        Public WorkMode As UserInteractiveWorkMode
        Public ZoomMode As PDFZoomMode
        Private _document As PDFDocument

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property Document As PDFDocument
            Get
                Return _document
            End Get
            Set(value As PDFDocument)
                _document = value : value.View = Me : Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If _document Is Nothing OrElse _document.PageCount = 0 Then Return
            TextRenderer.DrawText(e.Graphics, "(stream): " & _document.PageCount & " page(s)", Font, ClientRectangle, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.WordBreak)
        End Sub
    End Class
End Namespace
