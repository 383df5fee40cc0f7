''' <summary>
''' Orders files newest first by the time they were last written, so after a Sort the first
''' entry is the most recent file (VerifySettings takes it as the latest user.config).
''' </summary>
Friend Class SortFilesByDate
    Implements IComparer(Of IO.FileInfo)

    Public Function Compare(ByVal x As IO.FileInfo, ByVal y As IO.FileInfo) As Integer Implements IComparer(Of IO.FileInfo).Compare
        ' y before x gives the descending (newest first) order.
        Return Date.Compare(y.LastWriteTimeUtc, x.LastWriteTimeUtc)
    End Function

End Class
