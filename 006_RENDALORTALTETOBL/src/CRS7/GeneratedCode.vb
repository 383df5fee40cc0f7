Namespace CRS7

    ''' <summary>
    ''' Each delegate here is the handler signature for the Completed event of the service call with
    ''' the same stem, e.g. GetClubData for this one. A handler must take the sender and the
    ''' matching EventArgs type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.ApiDesignGuidelines.Usage", "CA2229")>  _
    Public Delegate Sub GetClubDataCompletedEventHandler(ByVal sender As Object, ByVal e As GetClubDataCompletedEventArgs)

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

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.ApiDesignGuidelines.Usage", "CA2229")>  _
    Public Delegate Sub DeleteSeriesCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteSeriesCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.ApiDesignGuidelines.Usage", "CA2229")>  _
    Public Delegate Sub DeleteDataSetCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteDataSetCompletedEventArgs)

End Namespace
