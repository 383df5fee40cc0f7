' Reads resources embedded in this assembly (page templates, the stylesheet, flag images and a
' dummy page) and writes some of them to disk. The shared methods each read one resource by its
' fixed manifest name. CopyDummyWebPage and CopyStylesheet need an instance, because they write
' files through the instance's Computer object or My.Computer.
Option Explicit On
Option Strict On

Imports System.IO
Imports BL = RENDALOR.TALTETO.BL

''' <summary>
''' Various utilities for web site output.
''' </summary>
Public Class WebUtilities

    Private ReadOnly myComputer As New Microsoft.VisualBasic.Devices.Computer

    ''' <summary>
    ''' Accepts only a one-character letter or digit and lower-cases it, so "B" reads flag_b.gif.
    ''' Any other input, or any failure while loading, returns Nothing.
    ''' </summary>
    Public Shared Function GetFlagPic(ByVal sFlag As String) As System.Drawing.Image
        Dim oOut As System.Drawing.Image = Nothing
        If sFlag.Length = 1 Then
            Try
                sFlag = sFlag.ToLower.Substring(0, 1)
                Select Case sFlag
                    Case "a" To "z"
                        ' A missing resource gives a null stream. Copying it then throws, and
                        ' the Catch turns that into Nothing.
                        Using strmFlag As Stream = System.Reflection.Assembly.GetExecutingAssembly.GetManifestResourceStream(
                               String.Format("RENDALOR.TALTETO.Outputs.flag_{0}.gif", sFlag))
                            ' The image is built from a memory copy because Image.FromStream needs
                            ' its stream to stay open for the image's lifetime, while the resource
                            ' stream is closed at End Using.
                            Dim msFlag As New MemoryStream()
                            strmFlag.CopyTo(msFlag)
                            msFlag.Position = 0
                            oOut = System.Drawing.Image.FromStream(msFlag)
                        End Using
                    Case "0" To "9"
                        Using strmFlag As Stream = System.Reflection.Assembly.GetExecutingAssembly.GetManifestResourceStream(
                            String.Format("RENDALOR.TALTETO.Outputs.flag_{0}.gif", sFlag))
                            Dim msFlag As New MemoryStream()
                            strmFlag.CopyTo(msFlag)
                            msFlag.Position = 0
                            oOut = System.Drawing.Image.FromStream(msFlag)
                        End Using
                End Select
            Catch ex As Exception
                oOut = Nothing
            End Try
        End If
        Return oOut
    End Function

    ''' <summary>
    ''' Example: Color.FromArgb(255, 128, 0) gives "#FF8000;". Alpha is dropped, and the trailing
    ''' semicolon suits a CSS declaration.
    ''' </summary>
    Public Shared Function ToHtmlHexadecimal(ByVal thisColor As System.Drawing.Color) As String
        Return String.Format("#{0:X2}{1:X2}{2:X2};", thisColor.R, thisColor.G, thisColor.B)
    End Function

    ''' <summary>
    ''' Returns the whole template; the [placeholders] in it are replaced by
    ''' OutputDocToWeb.MakeWebPage.
    ''' </summary>
    Public Shared Function GetRENDALOROutputTemplate() As String
        Dim oOut As String
        Using SR As New StreamReader(System.Reflection.Assembly.GetExecutingAssembly.GetManifestResourceStream(
                    "RENDALOR.TALTETO.Outputs.RENDALORTemplate.htm"))
            oOut = SR.ReadToEnd()
        End Using

        Return oOut
    End Function

    Public Shared Function GetPageFooterHTML(ByVal FENNEZOVersion As String) As String
        ' The timestamp is the local time at the call, so each page shows when it was generated.
        ' Now is read twice, once for the date and once for the time.
        Return String.Format("{0} at {1}<br/>{2}", Now().ToLongDateString(), Now.ToShortTimeString, Environment.NewLine) & _
                String.Format("<a href=""http://www.sailingscores.example/"" title=""http://www.sailingscores.example/"">RENDALOR's Race Results Mk.2</a> (version {0})", FENNEZOVersion)
    End Function

    Public Shared Function GetStaticWebsiteIndexPageTemplate() As String
        Dim oOut As String
        Using SR As New StreamReader(System.Reflection.Assembly.GetExecutingAssembly.GetManifestResourceStream(
                    "RENDALOR.TALTETO.Outputs.StaticIndexPageTemplate.htm"))
            oOut = SR.ReadToEnd()
        End Using

        Return oOut
    End Function

    ''' <summary>
    ''' The same CSS serves both the inline style block and the RENDALORStyles.css file, so pages
    ''' look the same whichever way they are styled.
    ''' </summary>
    Public Shared Function GetStyles() As String
        Dim definedStyles As String = String.Empty
        Using definedStylesStream As StreamReader = New StreamReader(System.Reflection.Assembly.GetExecutingAssembly.GetManifestResourceStream(
                 "RENDALOR.TALTETO.Outputs.HALstyles.css"))

            definedStyles = definedStylesStream.ReadToEnd()
        End Using
        Return definedStyles
    End Function

    Public Sub CopyDummyWebPage(ByVal ToFolder As String)
        If My.Computer.FileSystem.DirectoryExists(ToFolder) Then

            Dim dummyHTML As String
            Using SR As New StreamReader(System.Reflection.Assembly.GetExecutingAssembly.GetManifestResourceStream(
                     "RENDALOR.TALTETO.Outputs.dummy.htm"))
                dummyHTML = SR.ReadToEnd
            End Using
            myComputer.FileSystem.WriteAllText(String.Format("{0}\Dummy.htm", ToFolder), dummyHTML, False)
        Else
            ' Unlike CopyStylesheet, a missing folder here raises an error.
            Throw New BL.RendalorException(String.Format("Folder '{0}' does not exist.", ToFolder))
        End If
    End Sub

    ''' <summary>
    ''' Writes the file name that OutputDocToWeb links to when it uses the external stylesheet. Does
    ''' nothing if the folder is missing.
    ''' </summary>
    Public Sub CopyStylesheet(ByVal ToFolder As String)
        If myComputer.FileSystem.DirectoryExists(ToFolder) Then
            If Not ToFolder.EndsWith("\") Then
                ToFolder &= "\"
            End If
            My.Computer.FileSystem.WriteAllText(String.Format("{0}RENDALORStyles.css", ToFolder), GetStyles(), False)
        End If
    End Sub

End Class
