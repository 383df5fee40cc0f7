Imports FlexCel.XlsAdapter
Imports System.Collections.Specialized
Imports RENDALOR.TALTETO.BL

''' <summary>
''' Reads the boats on the first sheet of an .xls or .xlsx file, for tblBoats.ImportBoats. The
''' heading row names the columns (see Misc.GetColDictionary) and each later row with a sail number
''' is one boat. A cell left empty, or a column the sheet lacks, gives an empty string, which
''' ImportBoats does not copy onto a boat that already exists.
''' </summary>
Public Class ImportBoatsfromExcel
    Implements IDisposable

    Private ReadOnly m_BoatsToImport As New List(Of BoatDetails)
    Private m_HasClassInformation As Boolean = False

    Public Sub New(ByVal fileName As String)
        Dim xls As XlsFile = Misc.OpenWorkbook(fileName)
        Dim headerRow As Integer = Misc.FindHeaderRow(xls, 1, "SailText")
        If headerRow > 0 Then
            Dim dctCols As OrderedDictionary = Misc.GetColDictionary(xls, 1, headerRow)
            For rowNum As Integer = headerRow + 1 To xls.RowCount
                Dim sSailText As String = Misc.GetCellText(xls, rowNum, dctCols, "SailText")
                ' Rows without a sail number (blank lines, totals) are not boats.
                If Not String.IsNullOrEmpty(sSailText) Then
                    Dim boat As New BoatDetails(sSailText)
                    boat.BowNumber = Misc.GetCellText(xls, rowNum, dctCols, "BowNumber")
                    boat.Name = Misc.GetCellText(xls, rowNum, dctCols, "Name")
                    boat.Helm = Misc.GetCellText(xls, rowNum, dctCols, "Helm")
                    boat.Crew = Misc.GetCellText(xls, rowNum, dctCols, "Crew")
                    boat.Owner = Misc.GetCellText(xls, rowNum, dctCols, "Owner")
                    boat.Club = Misc.GetCellText(xls, rowNum, dctCols, "Club")
                    boat.Type = Misc.GetCellText(xls, rowNum, dctCols, "Type")
                    boat.Email = Misc.GetCellText(xls, rowNum, dctCols, "Email")
                    boat.Phone = Misc.GetCellText(xls, rowNum, dctCols, "Phone")
                    boat.SelectionFlags = Misc.GetCellText(xls, rowNum, dctCols, "Flags")
                    boat.Notes = Misc.GetCellText(xls, rowNum, dctCols, "Notes")
                    boat.Config = GetConfig(xls, rowNum, dctCols)
                    boat.RacingClass = Misc.GetCellText(xls, rowNum, dctCols, "Class")
                    boat.Handicap = Misc.GetCellText(xls, rowNum, dctCols, "Handicap")
                    boat.HandicapNotes = Misc.GetCellText(xls, rowNum, dctCols, "HandicapNotes")
                    ' A class named for any boat means handicaps are to be given in that class.
                    If Not String.IsNullOrEmpty(boat.RacingClass) Then m_HasClassInformation = True
                    m_BoatsToImport.Add(boat)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' The boat's configuration: the Config column as written, else one made from the separate
    ''' keel, engine, rig, spinnaker, persons and category columns, else empty.
    ''' </summary>
    Private Shared Function GetConfig(ByVal xls As XlsFile, ByVal rowNum As Integer, ByVal dctCols As OrderedDictionary) As String
        Dim sConfig As String = Misc.GetCellText(xls, rowNum, dctCols, "Config")
        If String.IsNullOrEmpty(sConfig) Then
            Dim sKeel As String = Misc.GetCellText(xls, rowNum, dctCols, "Keel")
            Dim sEngine As String = Misc.GetCellText(xls, rowNum, dctCols, "Engine")
            Dim sRig As String = Misc.GetCellText(xls, rowNum, dctCols, "Rig")
            Dim sSpinnaker As String = Misc.GetCellText(xls, rowNum, dctCols, "Spinnaker")
            Dim sPersons As String = Misc.GetCellText(xls, rowNum, dctCols, "Persons")
            Dim sCategory As String = Misc.GetCellText(xls, rowNum, dctCols, "Category")
            If (sKeel & sEngine & sRig & sSpinnaker & sPersons & sCategory).Length > 0 Then
                Dim nPersons As Integer = 0
                Integer.TryParse(sPersons, nPersons)
                sConfig = New BoatConfiguration(sKeel, sEngine, sRig, sSpinnaker, nPersons, sCategory).ToString
            End If
        End If
        Return sConfig
    End Function

    ''' <summary>One entry per boat row of the sheet, in sheet order.</summary>
    Public ReadOnly Property BoatsToImport() As List(Of BoatDetails)
        Get
            Return m_BoatsToImport
        End Get
    End Property

    ''' <summary>True when the sheet names a class for at least one boat.</summary>
    Public ReadOnly Property HasClassInformation() As Boolean
        Get
            Return m_HasClassInformation
        End Get
    End Property

    ''' <summary>
    ''' The workbook is read and let go in the constructor, so there is nothing left to release.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        GC.SuppressFinalize(Me)
    End Sub

End Class
