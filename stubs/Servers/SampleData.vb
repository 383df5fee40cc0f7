' Stand-in servers (stubs/Servers): the sample data. A new data folder gets the stand-ins' data files from the
' embedded SampleData\*.xml (one example club, the info service's versions, one SailRacer organisation...). Files that
' are already there are left as they are, so a folder keeps what the stand-ins and their user wrote into it.
Module SampleData

    ''' <summary>Embedded sample file → its place in the data folder.</summary>
    Private ReadOnly Files As New Dictionary(Of String, String) From {
        {"clubs.xml", Path.Combine("crs", "clubs.xml")},
        {"info.xml", Path.Combine("info", "info.xml")},
        {"StandardBoatTypes.xml", Path.Combine("info", "StandardBoatTypes.xml")},
        {"emailer.xml", Path.Combine("mail", "emailer.xml")},
        {"sailracer.xml", Path.Combine("sailracer", "events.xml")}}

    Sub WriteMissingFiles(dataFolder As String)
        For Each kv As KeyValuePair(Of String, String) In Files
            Dim target As String = Path.Combine(dataFolder, kv.Value)
            If Not File.Exists(target) Then
                Directory.CreateDirectory(Path.GetDirectoryName(target))
                Using source As Stream = Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream("Servers.SampleData." & kv.Key),
                      output As FileStream = File.Create(target)
                    source.CopyTo(output)
                End Using
            End If
        Next
    End Sub

End Module
