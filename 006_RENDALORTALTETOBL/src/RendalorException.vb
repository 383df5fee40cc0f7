''' <summary>
''' Exception whose Message returns the constructor's text, held in its own read-only field.
''' </summary>
<Serializable()> _
Public Class RendalorException
  Inherits Exception

  Private ReadOnly Msg As String = String.Empty

  Public Sub New(Message As String)
    Msg = Message
  End Sub

  Public Overrides ReadOnly Property Message As String
    Get
      Return Msg
    End Get
  End Property
End Class
