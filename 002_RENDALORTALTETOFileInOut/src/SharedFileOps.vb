' Keeps a read-only "_Revert" copy beside a results file and reads results files into an HRRDB
' dataset. MakeReversionFile, RevertFile, GetReversionFileInfo and DeleteReversionFile all find
' that copy through GetReversionPath, which returns an empty path when the main file is missing.
' OpenFile reads the first line to choose between the older line-based reader and the XML reader.
' It then adjusts the series rows and fills default discards only when the read succeeded. The
' file-name helpers join race, series and class names and strip characters that cannot appear in a
' file name.
Option Strict On
Option Explicit On
Imports System.Linq
Imports RENDALOR.TALTETO.BL
Imports RENDALOR.TALTETO.BL.HRRDB

''' <summary>
''' Shared methods for file in / out
''' </summary>
''' <remarks></remarks>
Public Class SharedFileOps
    ''' <summary>
    ''' Returns an empty string when MainPath does not exist, so the reversion file can only be
    ''' located while the main file is present.
    ''' </summary>
    Private Shared Function GetReversionPath(ByVal MainPath As String) As String
        Dim sReversionPath As String = String.Empty
        Dim oMyComputer As Microsoft.VisualBasic.Devices.Computer = New Devices.Computer
        If oMyComputer.FileSystem.FileExists(MainPath) Then
            Dim oFileInfo As System.IO.FileInfo = oMyComputer.FileSystem.GetFileInfo(MainPath)
            ' The name is cut at its first dot and the extension is taken after its last dot, so
            ' "C:\Races\Club.fennezo" gives "C:\Races\Club_Revert.fennezo" and "Club.v2.xml" gives
            ' "Club_Revert.xml".
            sReversionPath = String.Format("{0}\{1}_Revert{2}", oFileInfo.DirectoryName, oFileInfo.Name.Split("."c)(0), oFileInfo.Extension)
        End If
        oMyComputer = Nothing

        Return sReversionPath
    End Function
    Public Shared Sub DeleteReversionFile(ByVal Path As String)
        Try
            Dim sReversionPath As String = GetReversionPath(Path)
            Dim oMyComputer As Microsoft.VisualBasic.Devices.Computer = New Devices.Computer
            ' A missing main file makes sReversionPath empty, so nothing is deleted; checking the
            ' main file first also keeps the lookup from running on a missing file.
            If oMyComputer.FileSystem.FileExists(Path) AndAlso oMyComputer.FileSystem.FileExists(sReversionPath) Then
                ' MakeReversionFile leaves the copy read-only, and the flag must be cleared before
                ' the file can be deleted.
                oMyComputer.FileSystem.GetFileInfo(sReversionPath).IsReadOnly = False
                oMyComputer.FileSystem.DeleteFile(sReversionPath)
            End If
            oMyComputer = Nothing
        Catch oEx As Exception
            'Don't care
        End Try
    End Sub
    Public Shared Function GetReversionFileInfo(ByVal Path As String) As System.IO.FileInfo
        Dim oFileInfo As System.IO.FileInfo = Nothing
        Dim sReversionPath As String = GetReversionPath(Path)
        Dim oMyComputer As Microsoft.VisualBasic.Devices.Computer = New Devices.Computer
        ' An empty reversion path fails this existence check, so the result is Nothing both when
        ' the main file is missing and when no reversion copy exists.
        If oMyComputer.FileSystem.FileExists(sReversionPath) Then
            oFileInfo = oMyComputer.FileSystem.GetFileInfo(sReversionPath)
        End If
        oMyComputer = Nothing
        Return oFileInfo
    End Function
    ''' <summary>
    ''' Make a reversion (saved) version of a file so that we can revert upon request
    ''' </summary>
    ''' <param name="Path"></param>
    ''' <remarks></remarks>
    Public Shared Sub MakeReversionFile(ByVal Path As String)
        Try
            Dim sReversionPath As String = GetReversionPath(Path)
            Dim oMyComputer As Microsoft.VisualBasic.Devices.Computer = New Devices.Computer
            ' Skips the copy when the main file is missing, since GetReversionPath then returns an
            ' empty path.
            If String.Compare(sReversionPath, String.Empty, False) <> 0 Then
                If oMyComputer.FileSystem.FileExists(sReversionPath) Then
                    ' Overwriting a read-only destination fails, so the flag left by an earlier
                    ' call is cleared before copying.
                    oMyComputer.FileSystem.GetFileInfo(sReversionPath).IsReadOnly = False
                End If
                oMyComputer.FileSystem.CopyFile(Path, sReversionPath, True)
                ' The copy is marked read-only so it stays unchanged until RevertFile or
                ' DeleteReversionFile uses it.
                oMyComputer.FileSystem.GetFileInfo(sReversionPath).IsReadOnly = True
            End If
            oMyComputer = Nothing
        Catch oEx As Exception
            'Don't care
        End Try
    End Sub
    ''' <summary>
    ''' Open a file
    ''' </summary>
    ''' <param name="Path"></param>
    ''' <param name="oHRRDB"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function OpenFile(ByVal Path As String, ByVal oHRRDB As HRRDB) As System.IO.FileInfo
        Dim oFileInfo As System.IO.FileInfo = Nothing

        Dim oMyComputer As Microsoft.VisualBasic.Devices.Computer = New Devices.Computer
        If oMyComputer.FileSystem.FileExists(Path) Then
            oFileInfo = oMyComputer.FileSystem.GetFileInfo(Path)
            Dim bIsMk1file As Boolean
            Dim sVersion As String 'for file formats < 5.10 (not xml format)
            ' Only the first line is read; if it contains "Version", the file is in the older
            ' line-based format, otherwise it is treated as XML. An empty file yields Nothing here
            ' and goes to the XML reader.
            Using oStreamReader As System.IO.StreamReader = oMyComputer.FileSystem.OpenTextFileReader(Path)
                sVersion = oStreamReader.ReadLine
                bIsMk1file = sVersion IsNot Nothing AndAlso sVersion.Contains("Version")
            End Using
            Dim decAppVersion As Decimal = 0
            If bIsMk1file Then
                decAppVersion = RENDALORBase.ExtractDecimalNumber(sVersion)
                ' A first line whose extracted number is below 0.1 is given 8.11, which passes the
                ' minimum check below.
                If decAppVersion < 0.1 Then
                    'Only the very first release, 5.10 (0.51) was unversioned
                    decAppVersion = 8.11D
                End If
                ' The threshold 5.109 lets 5.11 and later through; an extracted 5.10 is below it
                ' and the open is refused with an exception.
                If decAppVersion < 5.109D Then
                    Throw New RendalorException("Version number of RENDALOR's Race Results inadequate (minimum 5.11)")
                End If
            End If

            ' A new reader is opened so the chosen reader starts again from the first line, which
            ' the earlier reader consumed.
            Using oStreamReader As New System.IO.StreamReader(Path)
                If bIsMk1file Then
                    Dim oFENNEZOMk1DataReader As New FENNEZOMk1Archive(oHRRDB)
                    ' The older reader reports failure as a non-empty message, and the caller then
                    ' gets Nothing rather than an exception.
                    If (String.Compare(oFENNEZOMk1DataReader.Open(oStreamReader, decAppVersion), String.Empty, False)) <> 0 Then
                        oFileInfo = Nothing
                    End If
                Else
                    Dim oFENNEZOMk2DataReader As New FENNEZOMk2XMLFile(oHRRDB)
                    Try
                        oFENNEZOMk2DataReader.Open(oStreamReader)
                    Catch oXmlEx As System.Xml.XmlException
                        oFileInfo = Nothing
                    Catch oEx As Exception
                        Throw New RendalorException(String.Format("Could not read file. {0} {1}", oEx.GetType, oEx.Message))
                    End Try
                    oFENNEZOMk2DataReader = Nothing
                End If
            End Using 'oStreamReader

            ' The dataset is adjusted only after a successful read; a failed read returns Nothing
            ' and leaves these steps undone.
            If Not oFileInfo Is Nothing Then
                For Each oSeries In oHRRDB.tblSeries
                    ' Series that include DNC boats in neither races nor series get the exclude
                    ' switch set. BL has no such bit: having neither include switch is the exclusion.
                    If Not oSeries.IncludeDNCBoats AndAlso Not oSeries.IncludeDNCBoatsInSeries Then
                        oSeries.SeriesSwitches = CType(oSeries.SeriesSwitches Or RENDALORBase.SeriesSwitches.None, Integer)
                    End If
                Next

                ' An empty discards table gets its default rows so later scoring has discard
                ' settings to use.
                If oHRRDB.tblDefaultDiscards.Rows.Count < 1 Then
                    oHRRDB.tblDefaultDiscards.FillDefault()
                End If
            End If

        End If

        Return oFileInfo
    End Function
    Public Shared Function RevertFile(ByVal Path As String) As System.IO.FileInfo
        Dim oFileInfo As System.IO.FileInfo = Nothing
        ' Without a reversion copy nothing is changed and Nothing is returned.
        Dim oReversionFileInfo As System.IO.FileInfo = GetReversionFileInfo(Path)
        If Not oReversionFileInfo Is Nothing Then
            Dim oMyComputer As Microsoft.VisualBasic.Devices.Computer = New Devices.Computer
            ' Overwrites the data file with the saved copy, discarding any changes made since
            ' MakeReversionFile.
            oMyComputer.FileSystem.CopyFile(oReversionFileInfo.FullName, Path, True)
            oFileInfo = oMyComputer.FileSystem.GetFileInfo(Path)
            ' The copy keeps the reversion file's read-only flag, which the data file must not have.
            oFileInfo.IsReadOnly = False
        End If
        Return oFileInfo

    End Function
    Public Shared Function GetRaceFileName(ByVal rowRace As HRRDB.tblRacesRow) As String
        ' Race "Race 1" in series "Spring" of class "Laser" gives "Race1_SeriesSpring_ClassLaser"
        ' once spaces are removed.
        Return RemoveNonFileNameCharacters(String.Format("{0}_Series{1}", rowRace.Name, rowRace.tblSeriesRow.Name) & "_Class" & rowRace.tblSeriesRow.tblClassesRow.Name)
    End Function
    Public Shared Function GetSeriesFileName(ByVal rowSeries As HRRDB.tblSeriesRow) As String
        ' Series "Spring Cup" of class "Laser" gives "SeriesSpringCup_ClassLaser".
        Return RemoveNonFileNameCharacters("Series" & rowSeries.Name & "_Class" & rowSeries.tblClassesRow.Name)
    End Function
    ''' <summary>
    ''' Remove invalid characters from file name
    ''' </summary>
    ''' <param name="sIn"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function RemoveNonFileNameCharacters(ByVal sIn As String) As String

        ' Removes spaces, the characters < > " / \ | ? * and commas, so "A/B, C?" becomes "ABC";
        ' other characters are kept.
        Return sIn.Replace(" ", String.Empty).Replace("<", String.Empty).Replace(">", String.Empty).Replace("""", String.Empty).Replace("/", String.Empty).Replace("\", String.Empty).Replace("|", String.Empty).Replace("?", String.Empty).Replace("*", String.Empty).Replace(",", String.Empty)

    End Function
End Class
