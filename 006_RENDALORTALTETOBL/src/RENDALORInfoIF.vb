''' <summary>
''' Wraps a RendalorInfo web-service proxy, created in the constructor and released through the
''' Dispose pattern. It forwards per-program queries for download URL and major and minor version,
''' plus the standard boat-type date and list. StandardBoatTypes parses the returned string with
''' LoadXml, so malformed text raises an XmlException. The three RYAPY properties share one login
''' string, fetched by GetRYAPYLogin and cached in a field; while the field is empty, each call
''' fetches again. Each property splits the string on "|" and returns its trimmed first, second or
''' third part, or an empty string unless there are exactly three parts: "a | b | c" gives "a", "b"
''' and "c".
''' </summary>
Public Class RENDALORInfoIF
  Implements IDisposable
  Public Enum Enum_RENDALORPrograms
    none
    FENNEZOMk1
    FENNEZOMk2
    Mk1PerfAnalyser
    Mk1HALCRSInterface
  End Enum

  Private ReadOnly oRENDALORInfo As RENDALORInfoWebService.RendalorInfo
  Private RYAPYLoginDetails As String = String.Empty

#Region "IDisposable Support"

  Public Sub Dispose() Implements IDisposable.Dispose
    Dispose(True)
    GC.SuppressFinalize(Me)
  End Sub

  Protected Overridable Sub Dispose(disposing As Boolean)
    If disposing Then
      If Me.oRENDALORInfo IsNot Nothing Then
        Me.oRENDALORInfo.Dispose()
      End If
    End If
  End Sub

#End Region 'IDisposable Support

  Public Sub New()
    Me.oRENDALORInfo = New RENDALORInfoWebService.RendalorInfo
  End Sub

  Public Function DownloadURL(program As Enum_RENDALORPrograms) As String
    Return Me.oRENDALORInfo.DownloadURL(program)
  End Function

  Private Function GetRYAPYLogin() As String
    If String.Compare(Me.RYAPYLoginDetails, String.Empty) = 0 Then
      Me.RYAPYLoginDetails = Me.oRENDALORInfo.GetRYAPYLogin("YOUR_SERVICE_KEY")
    End If

    Return Me.RYAPYLoginDetails
  End Function

  Public Function MajorVersion(program As Enum_RENDALORPrograms) As Integer
    Return Me.oRENDALORInfo.MajorVersion(program)
  End Function

  Public Function MinorVersion(program As Enum_RENDALORPrograms) As Integer
    Return Me.oRENDALORInfo.MinorVersion(program)
  End Function

  Public Function StandardBoatTypeCutoffDate() As Date
    Return Me.oRENDALORInfo.DateOfStandardBoatTypeFile
  End Function

  Public Function StandardBoatTypes() As Xml.XmlDocument
    Dim theseTypes As New Xml.XmlDocument
    theseTypes.LoadXml(Me.oRENDALORInfo.StandardBoatTypes)
    Return theseTypes
  End Function

  Public ReadOnly Property RYAPYFTPAddress As String
    Get
      Dim sReturn As String = String.Empty
      Dim vals() As String = Me.GetRYAPYLogin.Split("|")
      If vals.Length = 3 Then sReturn = Trim(vals(0))
      Return sReturn
    End Get
  End Property

  Public ReadOnly Property RYAPYLoginName As String
    Get
      Dim sReturn As String = String.Empty
      Dim vals() As String = Me.GetRYAPYLogin.Split("|")
      If vals.Length = 3 Then sReturn = Trim(vals(1))
      Return sReturn
    End Get
  End Property

  Public ReadOnly Property RYAPYPassword As String
    Get
      Dim sReturn As String = String.Empty
      Dim vals() As String = Me.GetRYAPYLogin.Split("|")
      If vals.Length = 3 Then sReturn = Trim(vals(2))
      Return sReturn
    End Get
  End Property
End Class
