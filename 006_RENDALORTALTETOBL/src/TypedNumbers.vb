''' <summary>
''' Mono's NumericUpDown does not take one keystroke typed right after its text was set (by the
''' program, or by committing an earlier edit) as the user's edit: the box shows the digit while
''' Value keeps the old number. Called where the program reads or hands on a spinner's number.
''' </summary>
Public Module TypedNumbers

    ''' <summary>
    ''' Takes the number shown in each box's text into its Value, within its range. Every text is
    ''' read before any Value is set, since one box's ValueChanged handler may rewrite another's.
    ''' </summary>
    Public Sub TakeTypedNumbers(ParamArray boxes() As System.Windows.Forms.NumericUpDown)
        Dim shown(boxes.Length - 1) As Decimal
        Dim parsed(boxes.Length - 1) As Boolean
        For i As Integer = 0 To boxes.Length - 1
            parsed(i) = Decimal.TryParse(boxes(i).Text, shown(i))
        Next
        For i As Integer = 0 To boxes.Length - 1
            If parsed(i) Then boxes(i).Value = Math.Min(Math.Max(shown(i), boxes(i).Minimum), boxes(i).Maximum)
        Next
    End Sub

End Module
