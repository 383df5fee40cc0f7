Namespace CRS7

    ''' <summary>
    ''' Each delegate here is the handler signature for the Completed event of the service call with
    ''' the same stem, e.g. GetClubData for this one. A handler must take the sender and the
    ''' matching EventArgs type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.ApiDesignGuidelines.Usage", "CA2229")>  _
    Public Delegate Sub GetClubDataCompletedEventHandler(ByVal sender As Object, ByVal e As GetClubDataCompletedEventArgs)

    ''' <summary>
    ''' Like the delegate above, this one is tied to its event only by the EventArgs type in its
    ''' signature, so renaming that type means changing it here too.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.ApiDesignGuidelines.Usage", "CA2229")>  _
    Public Delegate Sub GetNumberOfResultSetsCompletedEventHandler(ByVal sender As Object, ByVal e As GetNumberOfResultSetsCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.ApiDesignGuidelines.Usage", "CA2229")>  _
    Public Delegate Sub GetNumberOfClubsCompletedEventHandler(ByVal sender As Object, ByVal e As GetNumberOfClubsCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.ApiDesignGuidelines.Usage", "CA2229")>  _
    Public Delegate Sub GetLastUpdateCompletedEventHandler(ByVal sender As Object, ByVal e As GetLastUpdateCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.ApiDesignGuidelines.Usage", "CA2229")>  _
    Public Delegate Sub GetExpiryDateCompletedEventHandler(ByVal sender As Object, ByVal e As GetExpiryDateCompletedEventArgs)

    ''' <summary>
    ''' Handlers of this delegate receive DeleteSeriesCompletedEventArgs, defined below, whose
    ''' Result throws when the call failed or was cancelled instead of returning a value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.ApiDesignGuidelines.Usage", "CA2229")>  _
    Public Delegate Sub DeleteSeriesCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteSeriesCompletedEventArgs)

    ''' <summary>
    ''' Handlers get DeleteDataSetCompletedEventArgs, defined below, which reads its result exactly
    ''' as the DeleteSeries args class does.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.ApiDesignGuidelines.Usage", "CA2229")>  _
    Public Delegate Sub DeleteDataSetCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteDataSetCompletedEventArgs)

    ''' <summary>
    ''' Result of the DeleteSeries call: the service's reply text, "" when it succeeded.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DeleteSeriesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Raw reply values of the call, passed in whole; only element 0 is ever read, as the reply
        ''' text.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Friend, so only code in this assembly builds these; exception, cancelled and userState
        ''' go to the base class, which exposes them as Error, Cancelled and UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Handlers should test Error and Cancelled before reading this, because the getter throws
        ''' in either case.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' Throws a TargetInvocationException wrapping Error when the call failed, or an
                ' InvalidOperationException when it was cancelled; it runs before the index, so a
                ' failed or cancelled call raises that exception and never reaches results(0).
                Me.RaiseExceptionIfNecessary
                ' CType on Nothing yields Nothing, so a null reply comes back as Nothing rather
                ' than as an error, while a non-String element throws InvalidCastException.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Result of the DeleteDataSet call: the service's reply text, "" when it succeeded.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DeleteDataSetCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Same layout as in DeleteSeriesCompletedEventArgs: the whole reply array is kept, but
        ''' only element 0 is read.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' As with the DeleteSeries Result, reading this after a failed or cancelled call throws
        ''' rather than returning.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' The check must stay ahead of the index below, so a failure surfaces as its own
                ' exception rather than through results.
                Me.RaiseExceptionIfNecessary
                ' Element 0 is cast straight to String; Nothing stays Nothing and any other type
                ' throws InvalidCastException.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class

End Namespace
