Imports System.Reflection

''' <summary>
''' Helpers the test files share for driving the program's screens by reflection (their handlers,
''' controls and members are Private or Friend), and the race days several tests use.
''' The UI assembly is reached by name, not by a compiled reference, so this file also builds
''' into a test project that references only BL.
''' </summary>
Friend Module UITestSupport

    Friend Const Any As BindingFlags = BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Static

    Friend ReadOnly Day2 As Date = TestClub.RaceDay.AddDays(7)
    Friend ReadOnly Day3 As Date = TestClub.RaceDay.AddDays(14)

    Private m_UIAssembly As Assembly

    ''' <summary>The main program's assembly (UI.exe).</summary>
    Friend ReadOnly Property UIAssembly As Assembly
        Get
            If m_UIAssembly Is Nothing Then m_UIAssembly = Type.GetType("RENDALOR.TALTETO.UI.MDIform, UI", True).Assembly
            Return m_UIAssembly
        End Get
    End Property

    ''' <summary>
    ''' The main window's State (made as MDIform's Load makes it) holding the club's data; the
    ''' registers and dialogues built after this read it as MyState. Returns the State.
    ''' </summary>
    Friend Function UseClub(ByVal club As TestClub) As Object
        Dim forms As Object = UIAssembly.GetType("RENDALOR.TALTETO.UI.My.MyProject").GetProperty("Forms", Any).GetValue(Nothing)
        Dim mdi As Object = forms.GetType().GetProperty("MDIform", Any).GetValue(forms)
        Dim state As Object = Activator.CreateInstance(UIAssembly.GetType("RENDALOR.TALTETO.UI.State"), Any, Nothing, {mdi}, Nothing)
        state.GetType().GetProperty("MyHRRDB", Any).SetValue(state, club.Data)
        mdi.GetType().GetProperty("MyState", Any).SetValue(mdi, state)
        club.Data.AcceptChanges()
        Return state
    End Function

    ''' <summary>A property's or field's value, declared in the object's class or a base class.</summary>
    Friend Function Member(ByVal obj As Object, ByVal name As String) As Object
        Dim t As Type = obj.GetType()
        Do While t IsNot Nothing
            Dim p As PropertyInfo = t.GetProperty(name, Any Or BindingFlags.DeclaredOnly)
            If p IsNot Nothing Then Return p.GetValue(obj)
            Dim f As FieldInfo = t.GetField(name, Any Or BindingFlags.DeclaredOnly)
            If f IsNot Nothing Then Return f.GetValue(obj)
            t = t.BaseType
        Loop
        Throw New MissingMemberException(obj.GetType().Name, name)
    End Function

    ''' <summary>
    ''' Sets a property (or, where there is none of that name, a field) of the object; of the
    ''' class's shared members when target is a Type.
    ''' </summary>
    Friend Sub SetMember(ByVal target As Object, ByVal name As String, ByVal value As Object)
        Dim t As Type = If(TypeOf target Is Type, DirectCast(target, Type), target.GetType())
        Dim obj As Object = If(TypeOf target Is Type, Nothing, target)
        Dim p As PropertyInfo = t.GetProperty(name, Any)
        If p IsNot Nothing Then
            p.SetValue(obj, value)
        Else
            t.GetField(name, Any).SetValue(obj, value)
        End If
    End Sub

    Friend Function Ctl(Of T As Control)(ByVal form As Object, ByVal name As String) As T
        Return DirectCast(Member(form, name), T)
    End Function

    ''' <summary>Calls a form's handler as Windows Forms would.</summary>
    Friend Sub Handler(ByVal obj As Object, ByVal name As String, ByVal sender As Object, ByVal e As Object)
        Try
            obj.GetType().GetMethod(name, Any).Invoke(obj, {sender, e})
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Sub

    ''' <summary>Calls a form's handler with no sender.</summary>
    Friend Sub Handler(ByVal obj As Object, ByVal name As String, ByVal e As EventArgs)
        Handler(obj, name, Nothing, e)
    End Sub

    Friend Sub Invoke(ByVal obj As Object, ByVal name As String, ByVal sender As Object, ByVal e As Object)
        Handler(obj, name, sender, e)
    End Sub

    ''' <summary>A TCP port on 127.0.0.1 that nothing listens on now.</summary>
    Friend Function FreePort() As Integer
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
        Return port
    End Function

    ''' <summary>
    ''' Runs Action while its modal windows are answered as a user would: a file dialogue with FilePath
    ''' and its Save button, any other modal window but Keep (a message box) closed.
    ''' </summary>
    Friend Sub AnsweringDialogues(ByVal Keep As Form, ByVal FilePath As String, ByVal Action As Action)
        Using answer As New Timer With {.Interval = 100}
            AddHandler answer.Tick, Sub()
                                        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                            If f Is Keep OrElse Not f.Modal Then Continue For
                                            If f.GetType().Name <> "DialogForm" OrElse FilePath Is Nothing Then f.Close() : Continue For
                                            Ctl(Of ComboBox)(Member(f, "owner"), "fileNameComboBox").Text = FilePath
                                            Ctl(Of Button)(Member(f, "owner"), "openSaveButton").PerformClick()
                                        Next
                                    End Sub
            answer.Start()
            Action()
            answer.Stop()
        End Using
    End Sub

End Module
