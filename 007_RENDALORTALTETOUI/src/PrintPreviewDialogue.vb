Imports System.Drawing.Printing
Imports RENDALOR.TALTETO.Outputs

Friend Class PrintPreviewDialogue

    Private ReadOnly MyDocType As Enum_DocType

    Friend Shared ReadOnly Property HelpKeyword() As String
        Get
            Return m_HelpKeyword
        End Get
    End Property

    Private Const m_HelpKeyword As String = "Print preview"
    Private ReadOnly MyState As State

    Private ReadOnly ptDocument As OutputDocToPrint
    Dim theseRENDALORPrinterSettings As RENDALORPrinterSettings

    Public Sub New(ByVal thisPage As OutputDocToPrint, ByVal thisState As State, ByVal thisDocType As Enum_DocType)
        InitializeComponent()
        ptDocument = thisPage
        MyState = thisState
        MyDocType = thisDocType
    End Sub

    Private Sub Constrain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiConstrain.Click, tsmiUnconstrain.Click
        '   Constrain the document to one sheet wide / as many sheets long as necessary for it to all fit on one sheet wide            
        theseRENDALORPrinterSettings.ConstrainToOneSheetWide = sender Is Me.tsmiConstrain
        ptDocument.ConstrainToOneSheetWide = sender Is Me.tsmiConstrain

        ' Changing the width repaginates the document, so the preview goes back to the first page.
        Me.pcPrint.StartPage = 0

        Me.pcPrint.InvalidatePreview()
    End Sub

    Private Sub msiClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msiClose.Click
        ' Cancel out of the PrintPreviewDialogue
        Try
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
        Catch ex As Exception
            ErrorMessage("PrintPreviewDialogue - msiCancel_Click", ex)
        End Try
    End Sub

    Private Sub msiPageSetup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles msiPageSetup.Click
        ' Show the page setup dialog and allow the user to select a printer and set the orientation and margins for the print job            
        Try
            If Me.PageSetupDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

                ' New margins or orientation repaginate the document, so the preview goes back to
                ' the first page.
                Me.pcPrint.StartPage = 0
                Me.pcPrint.InvalidatePreview()

            End If
        Catch ex As Exception
            ErrorMessage("PrintPreviewDialogue - msiPageSetup_Click", ex)
        End Try
    End Sub

    Private Sub msiPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msiPrint.Click
        ' Print (ie to a final printer)
        Try

            If Me.PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' From here the document uses the dialog's settings object rather than the one
                ' loaded for this document type.
                ptDocument.doc.PrinterSettings = Me.PrintDialog1.PrinterSettings
                If ptDocument.doc.PrinterSettings.PrintRange = PrintRange.CurrentPage Then
                    ' StartPage is zero-based and FromPage/ToPage are one-based: previewing
                    ' StartPage 2 prints page 3 only.
                    ptDocument.doc.PrinterSettings.FromPage = Me.pcPrint.StartPage + 1
                    ptDocument.doc.PrinterSettings.ToPage = Me.pcPrint.StartPage + 1
                End If

                ' Mono's preview control leaves its own controller on the document: print to the printer again.
                ptDocument.doc.PrintController = New StandardPrintController
                ptDocument.doc.Print()

                ' OK tells the caller the document was sent to the printer; Close gives Cancel.
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If

        Catch ex As Exception
            ErrorMessage("PrintPreviewDialogue - msiPrint_Click", ex)
        End Try
    End Sub

    Private Sub pcPrint_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pcPrint.Paint
        ' When the preview control has been drawn, apply the correct values to the 'Page X of X' label
        Me.tsLabPageCounter.Text = String.Format("Page {0} of {1}", Me.pcPrint.StartPage + 1, ptDocument.PageTotal.ToString)
    End Sub

    Private Sub PrintDialogue_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            theseRENDALORPrinterSettings = State.RENDALORPrinterSettings(MyDocType)

            With theseRENDALORPrinterSettings
                ' The document and the print dialog share this settings object, and FormClosing
                ' reads margins, orientation and the width choice back from it.
                ptDocument.doc.PrinterSettings = theseRENDALORPrinterSettings
                Me.PrintDialog1.PrinterSettings = theseRENDALORPrinterSettings
                Me.PageSetupDialog1.Document = ptDocument.doc
                Me.PrintDialog1.Document = ptDocument.doc
                pcPrint.Document = ptDocument.doc
            End With

            Me.HelpProvider1.SetHelpKeyword(Me, HelpKeyword)
            ' The help keyword is always set; the help file is attached only when it exists.
            If Not Me.MyState.myComputer.FileSystem.FileExists(State.RENDALORHelpFile) Then
            Else
                Me.HelpProvider1.HelpNamespace = State.RENDALORHelpFile
                Me.HelpProvider1.SetHelpNavigator(Me, HelpNavigator.KeywordIndex)
            End If
        Catch ex As Exception
            ErrorMessage("PrintPreviewDialogue - PrintDialogue_Load", ex)
        End Try

    End Sub

    Private Sub PrintDialogue_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        'The page seems to scale down after the first resize (presumably because the size has been adjusted from its default size) thereafter, it knows the proper size to scale the page to and works ok.
        Me.pcPrint.AutoZoom = True
    End Sub

    Private Sub PrintPreviewDialogue_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim hps As RENDALORPrinterSettings = theseRENDALORPrinterSettings

        ' Only margins, orientation and the one-sheet-wide choice go into the saved entry for this
        ' document type.
        State.RENDALORPrinterSettings(MyDocType) = New RENDALORPrinterSettings(hps.MarginTop,
                                                                     hps.MarginBottom,
                                                                     hps.MarginLeft,
                                                                     hps.MarginRight,
                                                                     hps.DefaultPageSettings.Landscape,
                                                                     hps.ConstrainToOneSheetWide)
    End Sub

    Private Sub tsbtnMove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbtnFirst.Click, tsbtnPrevious.Click, tsbtnNext.Click, tsbtnLast.Click
        ' Move to the first, previous, next or last page
        Try
            If sender Is tsbtnFirst Then
                If Me.pcPrint.StartPage > 0 Then
                    Me.pcPrint.StartPage = 0
                    Me.pcPrint.InvalidatePreview()
                End If

            ElseIf sender Is tsbtnPrevious Then
                ' StartPage throws on a negative value, so it is decremented only while above
                ' zero.
                If Me.pcPrint.StartPage > 0 Then
                    Me.pcPrint.StartPage -= 1
                    Me.pcPrint.InvalidatePreview()
                End If

            ElseIf sender Is tsbtnNext Then
                ' No upper check is needed; StartPage reads back within the page count.
                Me.pcPrint.StartPage += 1
                Me.pcPrint.InvalidatePreview()

            ElseIf sender Is tsbtnLast Then
                ' Any value past the end shows the last page, because the control's StartPage
                ' getter never returns more than the pages it has.
                Me.pcPrint.StartPage = 999
                Me.pcPrint.InvalidatePreview()
            End If
        Catch ex As Exception
            ErrorMessage("tsbtnMove_Click", ex)
        End Try

    End Sub

End Class
