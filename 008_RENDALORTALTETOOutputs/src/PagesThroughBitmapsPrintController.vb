Option Explicit On
Option Strict On

Imports System.Drawing.Printing

''' <summary>
''' Under Mono, libgdiplus's printer (PostScript) surface places text at the wrong scale and clips
''' text drawn in a layout rectangle away, while lines and pictures land where they should. So on
''' Mono each page is drawn on a bitmap, as the print preview draws it, and the bitmap is then put on
''' the printer's page (or the preview's). Elsewhere the document's controller is used unchanged.
''' </summary>
Friend Class PagesThroughBitmapsPrintController
    Inherits PrintController

    Private Const Dpi As Single = 300.0F
    Private ReadOnly m_Printer As PrintController
    Private m_PrinterGraphics As Graphics
    Private m_Page As Bitmap
    Private m_PageGraphics As Graphics

    ''' <summary>
    ''' On Mono, puts the document's controller (the printer's, or a preview's) behind one of these
    ''' before the document prints; the document keeps it for later runs.
    ''' </summary>
    Public Shared Sub Apply(ByVal document As PrintDocument)
        If Type.GetType("Mono.Runtime") Is Nothing Then Exit Sub
        If document.PrintController Is Nothing OrElse TypeOf document.PrintController Is PagesThroughBitmapsPrintController Then Exit Sub
        document.PrintController = New PagesThroughBitmapsPrintController(document.PrintController)
    End Sub

    Private Sub New(ByVal printer As PrintController)
        m_Printer = printer
    End Sub

    Public Overrides ReadOnly Property IsPreview As Boolean
        Get
            Return m_Printer.IsPreview
        End Get
    End Property

    Public Overrides Sub OnStartPrint(ByVal document As PrintDocument, ByVal e As PrintEventArgs)
        m_Printer.OnStartPrint(document, e)
    End Sub

    Public Overrides Function OnStartPage(ByVal document As PrintDocument, ByVal e As PrintPageEventArgs) As Graphics
        m_PrinterGraphics = m_Printer.OnStartPage(document, e)
        ' The page in hundredths of an inch, drawn at Dpi: the bitmap says 100 dpi so fonts and
        ' positions in hundredths of an inch come out right, and the scale gives the resolution.
        Dim scale As Single = Dpi / 100.0F
        m_Page = New Bitmap(CInt(e.PageBounds.Width * scale), CInt(e.PageBounds.Height * scale))
        m_Page.SetResolution(100.0F, 100.0F)
        m_PageGraphics = Graphics.FromImage(m_Page)
        m_PageGraphics.Clear(Color.White)
        m_PageGraphics.ScaleTransform(scale, scale)
        m_PageGraphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAliasGridFit
        Return m_PageGraphics
    End Function

    Public Overrides Sub OnEndPage(ByVal document As PrintDocument, ByVal e As PrintPageEventArgs)
        m_PageGraphics.Dispose()
        m_PageGraphics = Nothing
        If m_PrinterGraphics IsNot Nothing Then
            m_PrinterGraphics.DrawImage(m_Page, New RectangleF(0, 0, e.PageBounds.Width, e.PageBounds.Height))
        End If
        m_Page.Dispose()
        m_Page = Nothing
        m_Printer.OnEndPage(document, e)
    End Sub

    Public Overrides Sub OnEndPrint(ByVal document As PrintDocument, ByVal e As PrintEventArgs)
        m_Printer.OnEndPrint(document, e)
    End Sub

End Class
