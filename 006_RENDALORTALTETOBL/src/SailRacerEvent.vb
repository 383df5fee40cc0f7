''' <summary>
''' Represents one upcoming event from the remote service, with its ID, name, date, organisation
''' login and class names, and converts it to and from a single comma-separated line. Commas are
''' stripped from names and classes as they are set, because SerialisationString and the string
''' constructor both use commas as separators and put the class list between braces at the end.
''' </summary>
Public Class SailRacerEvent
    Private m_EventName As String
    Private ReadOnly m_Classes As List(Of String)
    Public Property EventID() As Integer
    Public Property EventDate() As Date ' eventdate="2013-06-01"
    Public Property OrganisationLogin() As String
    Public Property EventName() As String
        Get
            Return m_EventName
        End Get
        Set(ByVal value As String)
            m_EventName = value.Replace(",", String.Empty)
        End Set
    End Property

    Public Sub New(ByVal thisID As Integer, ByVal thisName As String, ByVal thisDate As Date, ByVal thisOrganisationLogin As String)
        Me.EventID = thisID
        Me.EventName = thisName
        Me.EventDate = thisDate
        Me.OrganisationLogin = thisOrganisationLogin
        m_Classes = New List(Of String)
    End Sub
    Public Sub New(ByVal thisSerialisationString As String)
        m_Classes = New List(Of String)
        Dim SerialisedVariables() As String = thisSerialisationString.Split(","c)
        ' At least five comma pieces are needed; fewer gives ID 0, name "Unknown" and the current
        ' time, and leaves the login unset.
        If SerialisedVariables.Length >= 5 Then
            Me.EventID = 0
            Dim lvalue As Long
            ' TryParse leaves 0 on failure and accepts the space that the serialiser writes after
            ' each comma.
            Integer.TryParse(SerialisedVariables(0), Me.EventID)
            Me.EventName = Trim(SerialisedVariables(1))
            lvalue = 0
            Long.TryParse(SerialisedVariables(2), lvalue)
            ' The date is stored as UTC file-time ticks; a value of 0, a negative value or an
            ' unreadable value falls back to the current time.
            If lvalue > 0 Then
                Me.EventDate = Date.FromFileTimeUtc(lvalue)
            Else : Me.EventDate = Now
            End If
            Me.OrganisationLogin = Trim(SerialisedVariables(3))
            Try
                ' Classes are read from the whole string between the first "{" and the first "}",
                ' because the class names themselves were split into extra comma pieces.
                Dim ClassStart = thisSerialisationString.IndexOf("{")
                Dim ClassEnd = thisSerialisationString.IndexOf("}")
                Dim Classes As String = thisSerialisationString.Substring(ClassStart + 1, ClassEnd - ClassStart - 1)
                If Classes.Length > 0 Then
                    m_Classes.Clear()
                    Dim ThisClass() As String = Classes.Split(","c)
                    For Each sq In ThisClass
                        m_Classes.Add(Trim(sq))
                    Next
                End If
            Catch ex As Exception
                ' Missing braces give positions of -1 and a failing Substring, so the event ends
                ' up with no classes rather than an error.
                m_Classes = New List(Of String)
            End Try
        Else
            Me.EventID = 0
            Me.EventName = "Unknown"
            Me.EventDate = Now
        End If
    End Sub
    Public Sub AddClass(ByVal thisClass As String)
        Me.m_Classes.Add(thisClass.Replace(",", String.Empty))
    End Sub
    Public ReadOnly Property Classes() As String()
        Get
            ' Returns a fresh array, so callers cannot change the internal list; an empty list
            ' gives a zero-length array.
            Dim ReturnArray(m_Classes.Count - 1) As String
            For i As Integer = 0 To m_Classes.Count - 1
                ReturnArray(i) = m_Classes(i)
            Next
            Return ReturnArray
        End Get
    End Property
    Public Overrides Function ToString() As String
        Return Me.EventName
    End Function
    Public ReadOnly Property SerialisationString() As String
        Get
            Dim str As New Text.StringBuilder
            str.Append(Me.EventID.ToString)
            str.Append(", ")
            str.Append(Me.EventName)
            str.Append(", ")
            ' The finished line looks like "12, Spring, T, club1, {Laser, Topper}", where T is the
            ' file-time value that the string constructor reads back.
            str.Append(Me.EventDate.ToFileTimeUtc.ToString)
            str.Append(", ")
            str.Append(Me.OrganisationLogin)
            str.Append(", ")
            str.Append("{")
            For i As Integer = 0 To m_Classes.Count - 1
                If i > 0 Then str.Append(", ")
                str.Append(m_Classes(i))
            Next
            str.Append("}")
            Return str.ToString
        End Get
    End Property
End Class
