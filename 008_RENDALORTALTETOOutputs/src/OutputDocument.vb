''' <summary>
''' Holds tabular report content and turns it into HTML. OutputItem is one cell, OutputRow is a list
''' of cells, OutputGroup is a list of rows, and OutputDocument gathers header rows, data groups and
''' footer rows along with banner and corner text lists. Values and text lines lose their control
''' characters when stored, so the HTML builders only need to encode and assemble them.
''' OutputDocument.tableHTML works out the widest row over all sections and pads every shorter row
''' with non-breaking-space cells, so each table row has the same number of cells. The banner and
''' corner builders join their lines with line breaks, and only the bottom-left block keeps simple
''' anchors as live links.
''' </summary>
Public Class OutputItem
    Implements IDisposable

#Region " Dispose "

    ''' <summary>
    ''' Free the picture.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' Disposing the item also disposes the Image passed to its constructor, so that Image must not
    ''' be shared with anything that outlives this item.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso m_Picture IsNot Nothing Then
            m_Picture.Dispose()
        End If
    End Sub

#End Region

#Region " New "

    ''' <summary>
    ''' How can we present datum on the page?
    ''' </summary>
    <Flags()> _
    Public Enum OutputItemStyle

        ''' <summary>
        ''' Output item simply has no style
        ''' </summary>
        None = 0

        ''' <summary>
        ''' Output item has a line at the top.
        ''' </summary>
        Border_Top = 1

        ''' <summary>
        ''' Output item has a line at the bottom.
        ''' </summary>
        Border_Bottom = 2

        ''' <summary>
        ''' Output item has a line at the left.
        ''' </summary>
        Border_Left = 4

        ''' <summary>
        ''' Output item has a line at the right.
        ''' </summary>
        Border_Right = 8

        ''' <summary>
        ''' Output item should be printed shaded.
        ''' </summary>
        Alternate = 16
    End Enum

    ''' <summary>
    ''' How can we present datum on the page?
    ''' </summary>
    Public Enum PrintAlignment
        ''' <summary>
        ''' With no explicit values, left is 0, which makes it the default for an unset alignment.
        ''' </summary>
        left
        centre
        right
    End Enum

    ''' <summary>
    ''' Normal is listed first, so it is 0 and the default; DataFontSize in OutputDocument holds one
    ''' of these values.
    ''' </summary>
    Public Enum PrintFontSize
        Normal
        Small
        Smallest
        Large
        Largest
    End Enum

    Public Enum PrintFontWeight
        Normal
        Bold
        VeryBold
    End Enum

    ''' <summary>
    ''' Value is assigned first because the link built below takes ToString, which reads Value;
    ''' moving that line after the link would pass an unset value.
    ''' </summary>
    Public Sub New(ByVal thisValue As String, ByVal IsNoWrap As Boolean, ByVal thisAlignment As PrintAlignment, ByVal thisPicture As Image, ByVal thisCSSClass As String, ByVal linkAddress As String, ByVal thisBGColour As Color, ByVal thisNote As String)
        Me.Value = thisValue
        MyAlignment = thisAlignment
        NoWrap = IsNoWrap
        m_Picture = thisPicture
        m_CSSClass = thisCSSClass
        ' No WebLink is created for a null or empty address, and ToHTMLString then falls back to
        ' the encoded text.
        If Not String.IsNullOrEmpty(linkAddress) Then
            Link = New WebLink(linkAddress, ToString)
        End If
        m_BGColour = thisBGColour
        m_Note = thisNote
    End Sub

    ''' <summary>
    ''' This overload never creates a link, and it sets a white background and an empty note, which
    ''' tableHTML treats as no cell colour and no tooltip.
    ''' </summary>
    Public Sub New(ByVal thisValue As String, ByVal IsNoWrap As Boolean, ByVal thisAlignment As PrintAlignment, ByVal thisPicture As Image, ByVal thisCSSClass As String)
        Me.Value = thisValue
        MyAlignment = thisAlignment
        NoWrap = IsNoWrap
        m_Picture = thisPicture
        m_CSSClass = thisCSSClass
        m_BGColour = System.Drawing.Color.White
        m_Note = String.Empty
    End Sub

#End Region

#Region "Public Properties"

    ''' <summary>
    ''' Only values that start with "Race_" are changed, with every underscore becoming a space, so
    ''' "Race_1_Results" shows as "Race 1 Results"; any other value is returned unchanged.
    ''' </summary>
    Public Overrides Function ToString() As String
        Dim s As String = Value
        If Value.StartsWith("Race_") Then
            s = Value.Replace("_", " ")
        End If
        Return s
    End Function

    Public Function ToHTMLString() As String
        ' A linked cell returns the link's own string without encoding it here; plain text is
        ' HTML-encoded so characters such as < or & cannot break the table markup.
        If Link IsNot Nothing Then
            Return Link.ToString
        End If
        Return System.Web.HttpUtility.HtmlEncode(ToString())
    End Function

    Private _Link As WebLink
    Public Property Link() As WebLink
        Get
            Return _Link
        End Get
        Set(ByVal Value As WebLink)
            _Link = Value
        End Set
    End Property
    Private _MyAlignment As PrintAlignment
    Public Property MyAlignment() As PrintAlignment
        Get
            Return _MyAlignment
        End Get
        Set(ByVal Value As PrintAlignment)
            _MyAlignment = Value
        End Set
    End Property

    Private _NoWrap As Boolean
    Public Property NoWrap() As Boolean
        Get
            Return _NoWrap
        End Get
        Set(ByVal Value As Boolean)
            _NoWrap = Value
        End Set
    End Property

    ''' <summary>
    ''' tableHTML compares this with Color.White to decide whether a cell gets an inline background
    ''' style.
    ''' </summary>
    Friend ReadOnly Property BGColour() As Color
        Get
            Return m_BGColour
        End Get
    End Property

    Private m_Value As String
    Private Property Value() As String
        Get
            Return m_Value
        End Get
        Set(ByVal Value As String)
            ' Every control character is removed one at a time, so "A" + Tab + "B" is stored as
            ' "AB"; unlike RemoveControlChars below, this also drops tabs and line breaks.
            Dim valArray() As Char = Value.ToCharArray
            Dim returnVal As String = String.Empty
            For Each temp As Char In valArray
                If Not Char.IsControl(temp) Then
                    returnVal = returnVal & CStr(temp)
                End If
            Next
            m_Value = returnVal
        End Set
    End Property

    Private ReadOnly m_Picture As Image
    Public ReadOnly Property Picture() As Image
        Get
            Return m_Picture
        End Get
    End Property

    Private ReadOnly m_CSSClass As String
    Public ReadOnly Property CSSClass() As String
        Get
            Return m_CSSClass
        End Get
    End Property

    Private ReadOnly m_Note As String
    Public ReadOnly Property Note() As String
        Get
            Return m_Note
        End Get
    End Property

    ''' <summary>
    ''' Set only by the constructors, so a cell's background cannot change after it is built.
    ''' </summary>
    Private ReadOnly m_BGColour As Color

#End Region

End Class

''' <summary>
''' One table row of cells; the number of cells can differ from row to row, and tableHTML pads short
''' rows.
''' </summary>
Public Class OutputRow
    Inherits List(Of OutputItem)

    ''' <summary>
    ''' Assigning Nothing to a Color gives the default (empty) colour, not a null.
    ''' </summary>
    Public Property foreColour() As Color = Nothing

    Public ReadOnly Property NumberOfItems() As Integer
        Get
            Return Count
        End Get
    End Property

End Class

''' <summary>
''' A run of rows that is handled as one unit; tableHTML emits groups in list order.
''' </summary>
Public Class OutputGroup
    Inherits List(Of OutputRow)

    ''' <summary>
    ''' This could be an alternative to HTML highlighting each row in an alternating bg colour.
    ''' </summary>
    Public Property foreCololur() As Color = Nothing

    Public ReadOnly Property RowsInGroup() As Integer
        Get
            Return Count
        End Get
    End Property
    ''' <summary>
    ''' A flag that callers can set and read; nothing in this class changes it.
    ''' </summary>
    Public Property BeenPrinted() As Boolean = False

    ''' <summary>
    ''' Returns the cell count of the longest row, for example 4 for rows of 2, 4 and 3 cells; an
    ''' empty group returns Integer.MinValue.
    ''' </summary>
    Public Function MaxColumns() As Integer
        Dim l As Integer = Integer.MinValue
        For Each ts As OutputRow In Me
            If l < ts.Count Then l = ts.Count
        Next
        Return l
    End Function

End Class


' simple class to represent a text-only based document with a header, footer and body section.
Public Class OutputDocument

#Region " New "

    ''' <summary>
    ''' The header group and the top-left and top-right lists are created here, while the footer
    ''' group, banner and bottom lists are created when their fields are declared, so every
    ''' collection exists before any Add method is called.
    ''' </summary>
    Public Sub New(ByVal thisDataFontSize As OutputItem.PrintFontSize, ByVal UseAlternatingBackgrounds As Boolean)
        DataGroups = New List(Of OutputGroup)
        DataHeaderLines = New OutputGroup
        TopLeft = New List(Of String)
        TopRight = New List(Of String)
        DataFontSize = thisDataFontSize
        FooterCellsPrinted = False
        BottomLeftandRightPrinted = False
        m_UseAltBG = UseAlternatingBackgrounds
    End Sub

#End Region

#Region " Data "

#Region " Data Items "

#Region " Data Font Size "

    Private _DataFontSize As OutputItem.PrintFontSize
    ''' <summary>
    ''' The font size used when presenting this data 
    ''' </summary>
    Public Property DataFontSize() As OutputItem.PrintFontSize
        Get
            Return _DataFontSize
        End Get
        Set(ByVal value As OutputItem.PrintFontSize)
            _DataFontSize = value
        End Set
    End Property

#End Region

#Region " Data Header Lines "
    ''' <summary>
    ''' To make some javascript comprehensible, the datafooterlines and dataheaderlines need to be single 'strings' ready to pass to a client, not a collection
    ''' of items. If they have more than one row though, then we will need to seperate them out.
    ''' </summary>
    Private _DataHeaderLines As OutputGroup
    Public Property DataHeaderLines() As OutputGroup
        Get
            Return _DataHeaderLines
        End Get
        Set(ByVal Value As OutputGroup)
            _DataHeaderLines = Value
        End Set
    End Property
#End Region

#Region " Data Footer Lines "
    ''' <summary>
    ''' Read-only, so callers add footer rows to this one group instead of replacing it.
    ''' </summary>
    Private ReadOnly m_DataFooterLines As OutputGroup = New OutputGroup
    Public ReadOnly Property DataFooterLines() As OutputGroup
        Get
            Return m_DataFooterLines
        End Get
    End Property
#End Region

#Region " Data Groups "
    ''' <summary>
    ''' Get the group at this index
    ''' </summary>
    ''' <remarks>If the group does not exist, return nothing</remarks>
    Default Public ReadOnly Property DataGroup(ByVal IGroup As Integer) As OutputGroup
        Get
            ' Any index at or past the number of groups returns Nothing instead of throwing.
            Dim units As OutputGroup = Nothing
            If DataGroups.Count > IGroup Then
                units = DataGroups.Item(IGroup)
            End If
            Return units
        End Get
    End Property

    Private _DataGroups As List(Of OutputGroup)
    Public Property DataGroups() As List(Of OutputGroup)
        Get
            Return _DataGroups
        End Get
        Set(ByVal Value As List(Of OutputGroup))
            _DataGroups = Value
        End Set
    End Property
#End Region

#Region " Data Methods "

    Private _FooterCellsPrinted As Boolean
    ''' <summary>
    ''' A footer is a cell containing a rowheight, but seperate from the top and bottom left cells
    ''' This may hold a count of vessels or a page header. All the implementation will construct PDF, word, RTF and Html out of this class.
    ''' To avoid complex page loader code, we assume that footers are single character strings in a single row.
    ''' </summary>
    Public Property FooterCellsPrinted() As Boolean
        Get
            ' Assigning to the property name inside its own getter sets the return value, which is
            ' the same as returning the field.
            FooterCellsPrinted = _FooterCellsPrinted
        End Get
        Set(ByVal Value As Boolean)
            _FooterCellsPrinted = Value
        End Set
    End Property

    Private _BottomLeftandRightPrinted As Boolean
    Public Property BottomLeftandRightPrinted() As Boolean
        Get
            Return _BottomLeftandRightPrinted
        End Get
        Set(ByVal Value As Boolean)
            _BottomLeftandRightPrinted = Value
        End Set
    End Property

    Private _PrintLogoTopLeft As Image
    Public Property PrintLogoTopLeft() As Image
        Get
            Return _PrintLogoTopLeft
        End Get
        Set(ByVal Value As Image)
            _PrintLogoTopLeft = Value
        End Set
    End Property
    Private _PrintLogoTopRight As Image
    Public Property PrintLogoTopRight() As Image
        Get
            Return _PrintLogoTopRight
        End Get
        Set(ByVal Value As Image)
            _PrintLogoTopRight = Value
        End Set
    End Property

    ''' <summary>
    ''' Takes the largest row width across the header, every data group and the footer, so tableHTML
    ''' can pad all rows to a single width; for example, a 3-cell header and a 5-cell data row give
    ''' 5.
    ''' </summary>
    Public ReadOnly Property maxColumns() As Integer
        Get
            ' If every section is empty, the result stays Integer.MinValue, so the padding loops
            ' in tableHTML run zero times.
            Dim l As Integer = Integer.MinValue
            Dim q As Integer = DataHeaderLines.MaxColumns
            If l < q Then
                l = q
            End If
            For Each Unit As OutputGroup In DataGroups
                q = Unit.MaxColumns
                If l < q Then
                    l = q
                End If
            Next
            q = DataFooterLines.MaxColumns
            If l < q Then
                l = q
            End If
            Return l
        End Get
    End Property

#End Region

#Region " Html "

    ''' <summary>
    ''' Padding cells contain this entity so they are never empty.
    ''' </summary>
    Private Const nbsp As String = "&nbsp;"

    ''' <summary>
    ''' Fixed at construction, which decides whether data rows alternate between the odd and even
    ''' classes.
    ''' </summary>
    Private ReadOnly m_UseAltBG As Boolean
    Public ReadOnly Property UseAltBG() As Boolean
        Get
            Return m_UseAltBG
        End Get
    End Property

    ''' <summary>
    ''' Build a String containing all the above in Html format
    ''' </summary>
    ''' <remarks>Currently only one data section, one the postmvp upgrades allow data sections within data sections.</remarks>
    Public ReadOnly Property tableHTML() As String
        Get

            Dim MyBuilder As New Text.StringBuilder
            Dim data As String

            ' Without any data groups, the output is a single error heading and no table, even
            ' when header or footer rows exist.
            If DataGroups.Count <= 0 Then
                MyBuilder.Append("<h2>Error: There is no data.</h2>")
            Else
                MyBuilder.Append(String.Format("<table id=""datatable"">{0}", ControlChars.NewLine))


                ' Worked out once before the loops, because every header, data and footer row is
                ' padded to this width.
                Dim maxCols As Integer = maxColumns ' this is the length of the longest row in the document

                For Each headerRow As OutputRow In DataHeaderLines
                    MyBuilder.Append(String.Format("<tr>{0}", ControlChars.NewLine))

                    Dim cellCount As Integer = 0

                    For Each item As OutputItem In headerRow
                        cellCount += 1

                        If (String.IsNullOrEmpty(item.CSSClass)) Then
                            MyBuilder.Append(String.Format("<th>{0}</th>{1}", item.ToHTMLString, ControlChars.NewLine))
                        Else
                            ' The class name is attribute-encoded because it is written inside
                            ' double quotes.
                            MyBuilder.Append(String.Format("<th class=""{0}"">{1}</th>{2}", System.Web.HttpUtility.HtmlAttributeEncode(item.CSSClass), item.ToHTMLString, ControlChars.NewLine))
                        End If

                    Next

                    ' A header with 3 cells and maxCols of 5 receives 2 extra th cells here; when
                    ' cellCount already equals maxCols, the loop does not run.
                    For i As Integer = cellCount + 1 To maxCols ' pop empty cells on the end
                        MyBuilder.Append(String.Format("<th>{0}</th>{1}", nbsp, ControlChars.NewLine))
                    Next
                    MyBuilder.Append(String.Format("</tr>{0}", ControlChars.NewLine))

                Next

                ' Declared outside the group loop, so the odd/even alternation carries on across
                ' group boundaries instead of restarting for each group.
                Dim shadeThisRow As Boolean = False
                For Each rowSet As OutputGroup In DataGroups
                    For Each row As OutputRow In rowSet

                        ' is this row shaded?
                        If (shadeThisRow) Then
                            MyBuilder.Append(String.Format("<tr class=""even"">{0}", ControlChars.NewLine))
                        Else
                            ' When UseAltBG is False, shadeThisRow never changes, so every data
                            ' row gets the odd class.
                            MyBuilder.Append(String.Format("<tr class=""odd"">{0}", ControlChars.NewLine))
                        End If

                        Dim cellCount As Integer = 0

                        For Each item As OutputItem In row
                            cellCount += 1

                            ' got to do some chopping and re-arrranging here for the class attribute
                            If (String.IsNullOrEmpty(item.CSSClass)) Then
                                data = String.Format("<td>{0}</td>{1}", item.ToHTMLString, ControlChars.NewLine)
                            Else
                                data = String.Format("<td class=""{0}"">{1}</td>{2}", System.Web.HttpUtility.HtmlAttributeEncode(item.CSSClass), item.ToHTMLString, ControlChars.NewLine)
                            End If

                            ' are we colouring this cell?
                            If item.BGColour <> Color.White Then
                                ' The style attribute goes right after "<td", so a cell with both
                                ' a class and a colour renders as <td style='…' class="…">.
                                data = data.Replace("<td", String.Format("<td style='background-color: {0}'", WebUtilities.ToHtmlHexadecimal(item.BGColour)))
                            End If

                            ' do we have a note to display for this cell?
                            If String.Compare(item.Note, String.Empty, False) <> 0 Then
                                ' Inserted after the background step and also right after "<td",
                                ' so a cell with both ends up as <td title='…' style='…' …>; the
                                ' note is encoded so quotes and markup stay inside the tooltip.
                                data = data.Replace("<td", String.Format("<td title='{0}'", System.Web.HttpUtility.HtmlEncode(item.Note)))
                            End If

                            MyBuilder.Append(data)

                        Next

                        ' The flag flips after the row's cells are written, so it affects the next
                        ' row's class and not this one.
                        If (UseAltBG) Then
                            shadeThisRow = Not shadeThisRow
                        End If

                        For i As Integer = cellCount + 1 To maxCols ' pop empty cells on the end
                            MyBuilder.Append(String.Format("<td>{0}</td>{1}", nbsp, ControlChars.NewLine))
                        Next
                        MyBuilder.Append(String.Format("</tr>{0}", ControlChars.NewLine))

                    Next
                Next

                For Each footerRow As OutputRow In DataFooterLines
                    ' Footer rows have no newline after <tr> or after each cell, unlike header and
                    ' data rows; every real footer cell gets the datafooter class, but padding
                    ' cells get no class.
                    MyBuilder.Append("<tr>")
                    Dim cellCount As Integer = 0

                    For Each item As OutputItem In footerRow
                        cellCount += 1
                        MyBuilder.Append(String.Format("<td class=""datafooter"">{0}</td>", item.ToHTMLString))
                    Next
                    For i As Integer = cellCount + 1 To maxCols ' pop empty cells on the end
                        MyBuilder.Append(String.Format("<td>{0}</td>", nbsp))

                    Next
                    MyBuilder.Append(String.Format("</tr>{0}", ControlChars.NewLine))
                Next

                MyBuilder.Append(String.Format("</table>{0}", ControlChars.NewLine))

            End If

            Return MyBuilder.ToString

        End Get
    End Property

#End Region

#End Region

#End Region

#Region " Banner "

#Region " Title "

    Private m_Title As String = String.Empty

    Public Property Title() As String
        Get
            ' When no title has been set, the application's assembly title is returned instead of
            ' an empty string.
            Return If(String.IsNullOrEmpty(m_Title), My.Application.Info.Title, m_Title)
        End Get
        Set(ByVal value As String)
            ' Control characters are removed before storing, so the getter never returns them.
            m_Title = OutputDocument.RemoveControlChars(value)
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Read-only and created once, and filled through AddBanner, which skips empty lines and
    ''' removes control characters.
    ''' </summary>
    Private ReadOnly m_Banner As New List(Of String)
    Public ReadOnly Property BannerLines() As List(Of String)
        Get
            Return m_Banner
        End Get
    End Property

#Region " HTML "
    Public ReadOnly Property BannerHTML() As String
        Get
            Dim MyBuilder As String = String.Empty
            ' Lines are encoded and joined with <br/> and a newline, with no break after the last
            ' one, so ["A", "B&C"] gives "A<br/>" + newline + "B&amp;C"; an empty list gives an
            ' empty string.
            For n As Integer = 0 To BannerLines.Count - 1
                If (n = BannerLines.Count - 1) Then
                    MyBuilder = MyBuilder + System.Web.HttpUtility.HtmlEncode(BannerLines.Item(n))
                Else
                    MyBuilder = MyBuilder + String.Format("{0}<br/>{1}", System.Web.HttpUtility.HtmlEncode(BannerLines.Item(n)), ControlChars.NewLine)
                End If
            Next
            Return MyBuilder
        End Get
    End Property
#End Region

#End Region

#Region " Footer "

#Region " Top Left "

    Private _TopLeft As List(Of String)
    Public Property TopLeft() As List(Of String)
        Get
            Return _TopLeft
        End Get
        Set(ByVal Value As List(Of String))
            _TopLeft = Value
        End Set
    End Property
    Public ReadOnly Property TopLeftLines() As List(Of String)
        Get
            Return TopLeft ' so simple
        End Get
    End Property

#Region " HTML "
    Public ReadOnly Property TopLeftHTML() As String
        Get
            Dim MyBuilder As String = String.Empty
            ' Builds the same joined, encoded form as BannerHTML, taken from the top-left lines.
            For n As Integer = 0 To TopLeft.Count - 1
                If (n = TopLeft.Count - 1) Then
                    MyBuilder = MyBuilder + System.Web.HttpUtility.HtmlEncode(TopLeft.Item(n))
                Else
                    MyBuilder = MyBuilder + String.Format("{0}<br/>{1}", System.Web.HttpUtility.HtmlEncode(TopLeft.Item(n)), ControlChars.NewLine)
                End If
            Next
            Return MyBuilder
        End Get
    End Property

#End Region

#End Region

#Region " Bottom Left "
    Private ReadOnly m_BottomLeft As New List(Of String)
    Public ReadOnly Property BottomLeft() As List(Of String)
        Get
            Return m_BottomLeft
        End Get
    End Property
    Public ReadOnly Property BottomLeftLines() As List(Of String)
        Get
            Return BottomLeft ' so simple
        End Get
    End Property

#Region " HTML "
    Public ReadOnly Property BottomLeftHTML() As String
        Get
            Dim MyBuilder As String = String.Empty
            For n As Integer = 0 To BottomLeft.Count - 1
                If (n = BottomLeft.Count - 1) Then
                    ' Unlike the other corner blocks, each line goes through EncodeKeepingLinks,
                    ' so simple anchors stay clickable while all other markup is shown as text.
                    MyBuilder = MyBuilder + EncodeKeepingLinks(BottomLeft.Item(n))
                Else
                    MyBuilder = MyBuilder + String.Format("{0}<br/>{1}", EncodeKeepingLinks(BottomLeft.Item(n)), ControlChars.NewLine)
                End If
            Next
            Return MyBuilder
        End Get
    End Property

    ''' <summary>
    ''' Encodes a line, but the anchors Documents puts in the notes for the web site, such as
    ''' "Back to &lt;a href=""S1.htm""&gt;series results&lt;/a&gt;.", stay links.
    ''' </summary>
    Private Shared Function EncodeKeepingLinks(ByVal s As String) As String
        ' The whole line is encoded first, and then only encoded anchors whose href holds no "&"
        ' after encoding are turned back into tags; the link text stays encoded. An href that
        ' contained &, <, > or " keeps its encoded form and shows as plain text.
        Return System.Text.RegularExpressions.Regex.Replace(System.Web.HttpUtility.HtmlEncode(s), _
            "&lt;a href=&quot;([^&]*)&quot;&gt;(.*?)&lt;/a&gt;", "<a href=""$1"">$2</a>")
    End Function
#End Region

#End Region

#Region " Top Right "
    Private _TopRight As List(Of String)
    Public Property TopRight() As List(Of String)
        Get
            Return _TopRight
        End Get
        Set(ByVal Value As List(Of String))
            _TopRight = Value
        End Set
    End Property
    Public ReadOnly Property TopRightLines() As List(Of String)
        Get
            Return TopRight ' so simple
        End Get
    End Property

#Region " HTML "
    ''' <summary>
    ''' Builds the same joined, encoded form as TopLeftHTML, taken from the top-right lines.
    ''' </summary>
    Public ReadOnly Property TopRightHTML() As String
        Get
            Dim MyBuilder As String = String.Empty
            For n As Integer = 0 To TopRight.Count - 1
                If (n = TopRight.Count - 1) Then
                    MyBuilder = MyBuilder + System.Web.HttpUtility.HtmlEncode(TopRight.Item(n))
                Else
                    MyBuilder = MyBuilder + String.Format("{0}<br/>{1}", System.Web.HttpUtility.HtmlEncode(TopRight.Item(n)), ControlChars.NewLine)
                End If
            Next
            Return MyBuilder
        End Get
    End Property
#End Region

#End Region

#Region " Bottom Right "

    Private ReadOnly m_BottomRight As New List(Of String)
    ''' <summary>
    ''' A list of lines displayed in the bottom right corner. Do not specify CRLFs in lines.
    ''' </summary>
    Public ReadOnly Property BottomRight() As List(Of String)
        Get
            Return m_BottomRight
        End Get
    End Property
    Public ReadOnly Property BottomRightLines() As List(Of String)
        Get
            Return BottomRight ' so simple
        End Get
    End Property

#Region " HTML "
    ''' <summary>
    ''' Builds the same joined, encoded form, taken from the bottom-right lines.
    ''' </summary>
    Public ReadOnly Property BottomRightHTML() As String
        Get
            Dim MyBuilder As String = String.Empty
            For n As Integer = 0 To BottomRight.Count - 1
                If (n = BottomRight.Count - 1) Then
                    MyBuilder = MyBuilder + System.Web.HttpUtility.HtmlEncode(BottomRight.Item(n))
                Else
                    MyBuilder = MyBuilder + String.Format("{0}<br/>{1}", System.Web.HttpUtility.HtmlEncode(BottomRight.Item(n)), ControlChars.NewLine)
                End If
            Next
            Return MyBuilder
        End Get
    End Property
#End Region

#End Region

#End Region

    ''' <summary>
    ''' Returns an empty string for null or empty input, and otherwise keeps only letters, digits,
    ''' punctuation, symbols and whitespace; tab and line-break characters count as whitespace, so
    ''' they are kept even though they are control characters.
    ''' </summary>
    Private Shared Function RemoveControlChars(ByVal sIn As String) As String

        If String.IsNullOrEmpty(sIn) Then Return String.Empty

        Dim o As New System.Text.StringBuilder

        For Each ch As Char In sIn.ToCharArray
            If Char.IsLetterOrDigit(ch) OrElse Char.IsPunctuation(ch) OrElse Char.IsWhiteSpace(ch) OrElse Char.IsSymbol(ch) Then
                o.Append(ch)
            End If
        Next

        Return o.ToString

    End Function

    ''' <summary>
    ''' Null or empty lines are ignored, so no blank line can be added this way; a line made only of
    ''' dropped characters is still added as an empty string.
    ''' </summary>
    Public Sub AddBanner(ByVal s As String)
        If Not String.IsNullOrEmpty(s) Then
            m_Banner.Add(RemoveControlChars(s))
        End If
    End Sub
    Public Sub AddBottomLeft(ByVal s As String)
        If Not String.IsNullOrEmpty(s) Then
            BottomLeft.Add(RemoveControlChars(s))
        End If
    End Sub
    Public Sub AddBottomRight(ByVal s As String)
        If Not String.IsNullOrEmpty(s) Then
            BottomRight.Add(RemoveControlChars(s))
        End If
    End Sub
    Public Sub AddTopLeft(ByVal s As String)
        If Not String.IsNullOrEmpty(s) Then
            ' Depends on the constructor having created TopLeft, because this property can also be
            ' replaced through its setter.
            TopLeft.Add(RemoveControlChars(s))
        End If
    End Sub
    Public Sub AddTopRight(ByVal s As String)
        If Not String.IsNullOrEmpty(s) Then
            TopRight.Add(RemoveControlChars(s))
        End If
    End Sub
    ''' <summary>
    ''' Adds seven fixed lines to the bottom-right block that explain a code made of six fields
    ''' separated by vertical bars, followed by the letter codes allowed in each field.
    ''' </summary>
    Public Sub AddConfigExplanation()
        AddBottomRight("Config explanation: Persons|Rig|Spinnaker|Keel|Engine|Category")
        AddBottomRight("Where: Persons = number in crew")
        AddBottomRight("Rig = Una (U) or Sloop (S) or Yawl/Ketch (Y)")
        AddBottomRight("Spinnaker = None (0) or Conventional (C) or Asymmetric (A) or Either (CA)")
        AddBottomRight("Keel = None (0) or Centreboard (CB) or Fin (F) or Twin (2K) or Triple (3K) or Unknown (U)")
        AddBottomRight("Engine = None (0) or Outboard (OB) or Inboard with folding prop (IBF) or Inboard with 2-bladed prop (IB2) or Inboard with 3-bladed prop (IB3) or Unknown (U)")
        AddBottomRight("Category = None (0) or Cruiser (Cr) or Dinghy (Dng) or Keelboat (KB) or Multihull (Multi) or Unknown (U)")
    End Sub

End Class
