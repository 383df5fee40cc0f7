' Renders a piece of text as HTML, wrapped in an anchor only when a link address was given.
Option Explicit On
Option Strict On

Imports System.Web.HttpUtility

''' <summary>
''' Deals with html hyperlinks.
''' </summary>
Public Class WebLink

    Private ReadOnly LinkAddress As String = String.Empty
    Private ReadOnly sText As String

    Public Sub New(ByVal thisAddress As String, ByVal thisText As String)
        LinkAddress = thisAddress
        sText = thisText
    End Sub

    Private Function ToStringLeft() As String
        ' An empty address gives no opening tag, and ToStringRight checks the same way, so the two
        ' tags are always both present or both absent.
        If String.Compare(LinkAddress, String.Empty) <> 0 Then
            Return String.Format("<a href=""{0}"">", LinkAddress)
        Else
            Return String.Empty
        End If
    End Function

    Private Function ToStringRight() As String
        If String.Compare(LinkAddress, String.Empty) <> 0 Then
            Return "</a>"
        Else
            Return String.Empty
        End If
    End Function

    Public Overrides Function ToString() As String
        ' Only the text is HTML-encoded; the address goes into href exactly as given.
        Return ToStringLeft() & HtmlEncode(sText) & ToStringRight()
    End Function

End Class
