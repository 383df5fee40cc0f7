Imports System.IO

''' <summary>
''' A test class whose tests write files: each test gets its own new folder under the temporary
''' folder (m_Folder), deleted afterwards with everything in it, read-only copies included.
''' </summary>
Public MustInherit Class TempFolderTest
    Implements IDisposable

    Protected ReadOnly m_Folder As String

    Protected Sub New(ByVal Prefix As String)
        m_Folder = Path.Combine(Path.GetTempPath(), Prefix & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(m_Folder)
    End Sub

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        Try
            For Each f As String In Directory.GetFiles(m_Folder, "*", SearchOption.AllDirectories)
                File.SetAttributes(f, FileAttributes.Normal)
            Next
            Directory.Delete(m_Folder, True)
        Catch
        End Try
    End Sub

End Class
