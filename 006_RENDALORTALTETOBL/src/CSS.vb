' Parses CSS text into a map from selector to property/value pairs. Callers can read and write
' single properties by selector and property name, write the map back out as CSS text, and convert
' between #RRGGBB strings and Color values. The constructor runs Cleanup and then PopulateStyles
' once. After that, the TagStyle indexer goes through GetStylePairs and GetStyleValue, which turn
' failed lookups into Nothing or an empty string. Both nested collections inherit
' NameObjectCollectionBase, so they can be read by key or by position.
Imports System.Drawing

Public Class CSS
  Public Const BGStyle As String = "background-color"
  Public Const FGStyle As String = "color"
  Private ReadOnly oTags As Tags

  Public Sub New(ByVal CSSFileContents As String)
    oTags = PopulateStyles(CSSFileContents)
  End Sub

  ''' <summary>
  ''' Removes comments before parsing. [\d\D] lets a comment span several lines, and the lazy *?
  ''' stops at the first closing marker. Each whitespace character then becomes a space, so the
  ''' later splits on braces and semicolons see a single line.
  ''' </summary>
  Private Shared Function Cleanup(sIn As String) As String
    Dim sReturn As String = sIn
    'Get rid off comments in .css file.
    Dim rx As New System.Text.RegularExpressions.Regex("/\*[\d\D]*?\*/")
    sReturn = rx.Replace(sReturn, String.Empty)

    'Replace whitespace with a single space.
    rx = New System.Text.RegularExpressions.Regex("[\s]")
    sReturn = rx.Replace(sReturn, " ")

    Return Trim(sReturn)
  End Function

  ''' <summary>
  ''' BaseGet returns Nothing for an unknown selector, and the Catch turns any exception into
  ''' Nothing too. Both halves of TagStyle test for this Nothing.
  ''' </summary>
  Private Function GetStylePairs(TagName As String) As StylePairs
    Dim oReturn As StylePairs
    Try
      oReturn = oTags(TagName)
    Catch Ex As Exception
      oReturn = Nothing
    End Try
    Return oReturn
  End Function

  ''' <summary>
  ''' A missing property name gives Nothing from BaseGet, and an exception gives an empty string.
  ''' The TagStyle getter turns both into an empty string.
  ''' </summary>
  Private Shared Function GetStyleValue(sp As StylePairs, StyleName As String) As String
    Dim sReturn As String
    Try
      sReturn = sp(StyleName)
    Catch Ex As Exception
      sReturn = String.Empty
    End Try
    Return sReturn
  End Function

  ''' <summary>
  ''' Example: "h1 { color: red; }" splits at "}" into "h1 { color: red; " and an empty tail. The
  ''' block then splits at "{" into "h1 " and " color: red; ". The body splits at ";" into "color:
  ''' red" and an empty piece that is skipped, so selector h1 gets color = red.
  ''' </summary>
  Private Shared Function PopulateStyles(sCSS As String) As Tags
    Dim oReturn As New Tags
    Dim fileLines() As String = Cleanup(sCSS).Split("}")

    Dim rx As New System.Text.RegularExpressions.Regex("\{{1,1}[.*\:{1,1}\;{1,1}]*")
    For ind As Integer = fileLines.GetUpperBound(0) To 0 Step -1
      Dim line As String = fileLines(ind)
      ' Entries the pattern does not match are blanked rather than removed, so indexes stay
      ' unchanged and the next loop skips them.
      If rx.IsMatch(line) = False Then fileLines(ind) = String.Empty
    Next

    For ind As Integer = 0 To fileLines.GetUpperBound(0)
      If String.Compare(fileLines(ind), String.Empty) <> 0 Then
        Dim tagPlusStyles() As String = fileLines(ind).Split("{")
        ' A block must contain exactly one "{". A missing or extra brace changes the part count
        ' and aborts the whole parse.
        If tagPlusStyles.GetUpperBound(0) <> 1 Then
          Throw New Exception(String.Format("Failed to parse the .css file: '{0}'.", fileLines(ind)))
        End If

        Dim tag As String = Trim(tagPlusStyles(0))
        ' A body with no selector is dropped. A selector with an empty body is still added, with
        ' no pairs.
        If String.Compare(tag, String.Empty) <> 0 Then
          Dim thisStyle As New StylePairs

          If String.Compare(Trim(tagPlusStyles(1)), String.Empty) <> 0 Then
            Dim styles() As String = Trim(tagPlusStyles(1)).Split(";")
            For ind2 As Integer = 0 To styles.GetUpperBound(0)
              Dim style As String = Trim(styles(ind2))
              If String.Compare(style, String.Empty) <> 0 Then
                Dim pair(1) As String
                ' Only the first colon splits the declaration, so any later colons stay in the
                ' value.
                Dim colonPos As Integer = style.IndexOf(":"c)
                pair(0) = style.Substring(0, colonPos)
                pair(1) = style.Substring(colonPos + 1)
                thisStyle.Add(Trim(pair(0)), Trim(pair(1)))
              End If
            Next
          End If
          ' BaseAdd accepts duplicate keys, so a selector repeated in the file gets a second
          ' entry. Lookups by name return the first one.
          oReturn.add(tag, thisStyle)
        End If
      End If
    Next

    Return oReturn
  End Function

  ''' <summary>
  ''' Writes each selector as "name {prop:value; }" followed by CRLF. It walks keys and values by
  ''' position, so duplicate entries are all written.
  ''' </summary>
  Public Overrides Function ToString() As String
    Dim sReturn As String = String.Empty
    Dim keys As Specialized.NameObjectCollectionBase.KeysCollection = Me.oTags.Keys
    For ind As Integer = 0 To keys.Count - 1
      Dim key As String = keys(ind)
      sReturn &= String.Format("{0} {{", key)
      Dim sp As StylePairs = oTags.StylesAt(ind)
      Dim spKeys As Specialized.NameObjectCollectionBase.KeysCollection = sp.Keys
      For ind2 As Integer = 0 To spKeys.Count - 1
        Dim spKey As String = spKeys(ind2)
        sReturn &= String.Format("{0}:{1}; ", spKey, sp.ValueAt(ind2))
      Next

      sReturn &= String.Format("}}{0}", ControlChars.CrLf)
    Next

    Return sReturn
  End Function

  ''' <summary>
  ''' Reading returns an empty string for an unknown selector or property. Writing creates the
  ''' selector if needed and treats Nothing or an empty string as deleting the property. Otherwise
  ''' it updates or appends the property.
  ''' </summary>
  Default Public Property TagStyle(TagName As String, StyleName As String) As String
    Get
      'Return the value corresponding to the given .css style.
      Dim sReturn As String
      Dim sp As StylePairs = GetStylePairs(TagName)
      If sp Is Nothing Then
        sReturn = String.Empty
      Else
        Dim value As String = GetStyleValue(sp, StyleName)
        If value Is Nothing Then
          sReturn = String.Empty
        Else
          sReturn = value
        End If
      End If
      Return sReturn
    End Get

    Set(value As String)
      Dim sp As StylePairs = GetStylePairs(TagName)
      If sp Is Nothing Then
        Me.oTags.add(TagName, New StylePairs)
        sp = GetStylePairs(TagName)
      End If

      If value Is Nothing Then
        sp.Remove(StyleName)
        Return
      End If

      If String.Compare(value, String.Empty) = 0 Then
        sp.Remove(StyleName)
        Return
      End If

      'Search for key = StyleName.
      Dim keys As Specialized.NameObjectCollectionBase.KeysCollection = sp.Keys
      Dim gotStyle As Boolean = False
      ' The key match is case-sensitive. Only an exact match goes through the StylePairs indexer,
      ' where background-color set to transparent is removed rather than stored.
      For ind As Integer = 0 To keys.Count - 1
        If String.Compare(keys(ind), StyleName) = 0 Then
          gotStyle = True
          sp(StyleName) = value
          Exit For
        End If
      Next

      ' A new property goes through Add, which stores the value exactly as given.
      If gotStyle = False Then
        sp.Add(StyleName, value)
      End If
    End Set
  End Property

  ''' <summary>
  ''' Upper-cases first, so "#ff8800" becomes "FF8800".
  ''' </summary>
  Private Shared Function ExtractHexDigits(input As String) As String
    'Strip out anything that's not a hex digit (0-9, A-F).
    Dim sReturn As String = String.Empty
    Dim chars() As Char = UCase(input).ToCharArray
    For Each charc As Char In chars
      If Char.IsDigit(charc) Then
        sReturn &= CStr(charc)
      ElseIf Char.IsLetter(charc) Then
        If charc <= "F"c Then
          sReturn &= CStr(charc)
        End If
      End If
    Next

    Return sReturn
  End Function

  ''' <summary>
  ''' Returns White unless exactly six hex digits remain. "#1A2B3C" gives R 26, G 43, B 60, while
  ''' "#FFF" stays White.
  ''' </summary>
  Public Shared Function ColorFromHashCode(Code As String) As System.Drawing.Color
    Dim cRet As System.Drawing.Color = Color.White
    Dim input As String = ExtractHexDigits(Code)
    If input.Length = 6 Then
      Dim R As Integer = 255
      Integer.TryParse(input.Substring(0, 2), Globalization.NumberStyles.HexNumber, Nothing, R)
      Dim G As Integer = 255
      Integer.TryParse(input.Substring(2, 2), Globalization.NumberStyles.HexNumber, Nothing, G)
      Dim B As Integer = 255
      Integer.TryParse(input.Substring(4, 2), Globalization.NumberStyles.HexNumber, Nothing, B)
      cRet = Color.FromArgb(R, G, B)
    End If

    Return cRet
  End Function

  ''' <summary>
  ''' Pads or cuts the result to two digits: 10 gives "A", which becomes "0A".
  ''' </summary>
  Private Shared Function ToHex2(Number As Integer) As String
    Dim sReturn As String = Hex(Number)
    If sReturn.Length <= 0 Then
      sReturn = "00"
    ElseIf sReturn.Length = 1 Then
      sReturn = String.Format("0{0}", sReturn)
    ElseIf sReturn.Length > 2 Then
      sReturn = sReturn.Substring(sReturn.Length - 2, 2)
    End If

    Return sReturn
  End Function

  ''' <summary>
  ''' Alpha is dropped, so R 255, G 128, B 0 becomes "#FF8000".
  ''' </summary>
  Public Shared Function ColorToHashCode(c As Color) As String
    Return String.Format("#{0}{1}{2}", ToHex2(c.R), ToHex2(c.G), ToHex2(c.B))
  End Function

  ''' <summary>
  ''' Maps property names to values for one selector. The indexer reads by name, and ValueAt reads
  ''' by position for ToString.
  ''' </summary>
  Private Class StylePairs
    Inherits Specialized.NameObjectCollectionBase

    Public Sub New()
      MyBase.new()
    End Sub

    Public Overloads Sub Add(StyleName As String, StyleValue As String)
      MyBase.BaseAdd(StyleName, StyleValue)
    End Sub

    Friend Function ValueAt(index As Integer) As String
      Return MyBase.BaseGet(index)
    End Function

    ''' <summary>
    ''' Searches case-sensitively from the end. On a match, BaseRemove deletes every entry with that
    ''' name; an unknown name does nothing.
    ''' </summary>
    Public Sub Remove(StyleName As String)
      For ind As Integer = Me.Keys.Count - 1 To 0 Step -1
        If String.Compare(Me.Keys(ind), StyleName) = 0 Then
          'Found it.
          MyBase.BaseRemove(StyleName)
          Return
        End If
      Next
    End Sub

    Default Public Overloads Property StyleValue(StyleName As String) As String
      Get
        Return MyBase.BaseGet(StyleName)
      End Get

      Set(value As String)
        MyBase.BaseSet(StyleName, value)

        'if StyleName = "background-color" and value = "transparent" then
        'just remove background-color.
        If String.Compare(StyleName, BGStyle) = 0 Then
          ' The value is stored first and then deleted, so "Transparent" in any casing leaves no
          ' background-color. TagStyle screens out Nothing before this point, which ToLower
          ' requires.
          If String.Compare(value.ToLower, "transparent", True) = 0 Then Me.Remove(StyleName)
        End If
      End Set
    End Property
  End Class

  ''' <summary>
  ''' Maps selector names to their StylePairs. The indexer reads by name, and StylesAt reads by
  ''' position.
  ''' </summary>
  Private Class Tags
    Inherits Specialized.NameObjectCollectionBase

    Public Sub New()
      MyBase.new()
    End Sub

    Sub add(TagName As String, theseStyles As StylePairs)
      MyBase.BaseAdd(TagName, theseStyles)
    End Sub

    Friend Function StylesAt(index As Integer) As StylePairs
      Return MyBase.BaseGet(index)
    End Function

    Default Public Overloads Property Styles(TagName As String) As StylePairs
      Get
        Return MyBase.BaseGet(TagName)
      End Get

      Set(value As StylePairs)
        MyBase.BaseSet(TagName, value)
      End Set
    End Property
  End Class
End Class
