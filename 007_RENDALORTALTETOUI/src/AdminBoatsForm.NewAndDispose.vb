' Builds the form through its designer setup and releases the designer's component container when
' the form is disposed.
Option Strict On
Option Explicit On
Imports RENDALOR.TALTETO.BL.HRRDB
Imports RENDALOR.TALTETO.BL.RENDALORBase

Partial Public Class AdminBoatsForm
    Inherits MDIChildBaseForm

    Private ClassesSelected As New List(Of tblClassesRow)
    Private ReadOnly ClassInfoList As New List(Of ClassInfo)
    Private rememberConfig As String = String.Empty
    Private rememberSeriesSwitches As SeriesSwitches = CType(8960, SeriesSwitches)

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit dispose, not during finalization, and only
        ' when a container exists.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
