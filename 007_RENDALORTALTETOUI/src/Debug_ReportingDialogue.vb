' Builds a synthetic report from the counts and sample texts entered on this dialog, then prints
' it or shows it as a web page. Both buttons are relabelled on load, and each click calls
' MakeDocument anew, so the output reflects the current control values. MakeDocument fills the
' document in page order: banner, top corners, column header, data groups, then bottom corners.
Imports RENDALOR.TALTETO.Outputs

Public Class Debug_ReportingDialogue

    Private Sub Debug_ReportingDialogue_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' Cancel now prints and OK opens the web view, through the overridden click handlers
            ' below.
            btnCancel.Text = "Print"
            btnOK.Text = "Web"
            btnOK.Visible = True
        Catch ex As Exception
            ErrorMessage("Debug_ReportingDialogue - Debug_ReportingDialogue_Load", ex)
        End Try
    End Sub

    Protected Overrides Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PrintPage(MakeDocument, MyState, True, Enum_DocType.Unknown, Me)
    End Sub

    Protected Overrides Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The logo paths come from State, as MakeDocument takes the logo images from it.
        WebPage(MakeDocument, Me, State.TopLeftPrintLogoPath, State.TopRightPrintLogoPath)
    End Sub

    Private Function MakeDocument() As OutputDocument
        Dim Document As OutputDocument
        Document = New OutputDocument(OutputItem.PrintFontSize.Small, True) With {.PrintLogoTopLeft = State.TopLeftPrintImage, .PrintLogoTopRight = State.TopRightPrintImage}
        ' Each counted line gets a two-digit suffix, so text "Test" with a count of 2 yields "Test
        ' L01" and "Test L02"; a count of zero adds nothing.
        For i As Integer = 1 To Convert.ToInt32(nudBannerLines.Value)
            Document.BannerLines.Add(String.Format("{0} L{1:00}", txtBanner.Text, i))
        Next
        For i As Integer = 1 To Convert.ToInt32(nudTopLeft.Value)
            Document.AddTopLeft(String.Format("{0} L{1:00}", txtTopLeft.Text, i))
        Next
        For i As Integer = 1 To Convert.ToInt32(nudTopRight.Value)
            Document.AddTopRight(String.Format("{0} L{1:00}", txtTopRight.Text, i))
        Next
        Dim HeaderGroup As OutputGroup
        HeaderGroup = New OutputGroup
        Dim HeaderRow As OutputRow
        HeaderRow = New OutputRow
        ' The header uses the same nudColumns count as each data row, so the header cells line up
        ' with the data columns.
        For i As Integer = 1 To Convert.ToInt32(nudColumns.Value)
            Dim CellName As String
            CellName = String.Format("Column{0:00}", i)
            HeaderRow.Add(New OutputItem(CellName, False, OutputItem.PrintAlignment.left, Nothing, String.Empty, String.Empty, Color.White, String.Empty))
        Next
        HeaderGroup.Add(HeaderRow)
        Document.DataHeaderLines = HeaderGroup
        For g As Integer = 1 To Convert.ToInt32(nudGroups.Value)
            Dim _group As OutputGroup
            _group = New OutputGroup
            For l As Integer = 1 To Convert.ToInt32(nudLinesPerGroup.Value)
                Dim row As OutputRow
                row = New OutputRow
                For c As Integer = 1 To Convert.ToInt32(nudColumns.Value)
                    Dim CellName As String
                    CellName = String.Format("{0}G{1:00}L{2:00}C{3:00}", txtTableCell.Text, g, l, c)
                    ' The second argument receives the negation of chkWrap, while header cells
                    ' pass False.
                    row.Add(New OutputItem(CellName, Not chkWrap.Checked, OutputItem.PrintAlignment.left, Nothing, String.Empty, String.Empty, Color.White, String.Empty))
                Next
                _group.Add(row)
            Next
            Document.DataGroups.Add(_group)
        Next
        ' Bottom footer lines follow the same numbering as the top ones.
        For i As Integer = 1 To Convert.ToInt32(nudBottomLeft.Value)
            Document.AddBottomLeft(String.Format("{0} L{1:00}", txtBottomLeft.Text, i))
        Next
        For i As Integer = 1 To Convert.ToInt32(nudBottomRight.Value)
            Document.AddBottomRight(String.Format("{0} L{1:00}", txtBottomRight.Text, i))
        Next

        Return Document

    End Function

End Class
