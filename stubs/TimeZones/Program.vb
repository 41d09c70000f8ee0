' Stand-in for the Windows host's time-zone list, which Helper.__getTZList reads in Windows' form,
' "(UTC+05:30) India Standard Time". Mono on Linux names a zone by its tz abbreviation instead,
' so this writes a zone folder for Mono's TZDIR variable: zone.tab naming each zone, and for each
' zone a TZif file whose one local-time type has the zone's standard offset and, as abbreviation,
' the display name that .NET gives it.
' Usage: dotnet run --project stubs/TimeZones -- FOLDER, then run Mono with TZDIR=FOLDER.
Imports System.Buffers.Binary
Imports System.IO
Imports System.Text

Module Program

    Sub Main(args As String())
        Dim folder As String = args(0)
        Dim zoneTab As New StringBuilder()
        For Each zone As TimeZoneInfo In TimeZoneInfo.GetSystemTimeZones()
            zoneTab.Append("XX" & vbTab & "+0000+00000" & vbTab & zone.Id & vbLf)
            Dim zoneFile As String = Path.Combine(folder, zone.Id)
            Directory.CreateDirectory(Path.GetDirectoryName(zoneFile))
            File.WriteAllBytes(zoneFile, TZif(zone.BaseUtcOffset, zone.DisplayName))
        Next
        File.WriteAllText(Path.Combine(folder, "zone.tab"), zoneTab.ToString())
    End Sub

    ' A TZif version-1 file with no transitions and one local-time type.
    Function TZif(offset As TimeSpan, abbreviation As String) As Byte()
        Dim chars As Byte() = Encoding.UTF8.GetBytes(abbreviation & vbNullChar)
        Using stream As New MemoryStream(), writer As New BinaryWriter(stream)
            writer.Write(Encoding.ASCII.GetBytes("TZif"))
            writer.Write(New Byte(15) {}) ' version 1, then 15 reserved bytes
            ' The counts of UT/local flags, standard/wall flags, leap seconds, transitions, types and abbreviation bytes.
            For Each count As Integer In {0, 0, 0, 0, 1, chars.Length}
                writer.Write(BinaryPrimitives.ReverseEndianness(count))
            Next
            writer.Write(BinaryPrimitives.ReverseEndianness(CInt(offset.TotalSeconds)))
            writer.Write(CByte(0)) ' not daylight saving time
            writer.Write(CByte(0)) ' the abbreviation starts at byte 0
            writer.Write(chars)
            Return stream.ToArray()
        End Using
    End Function

End Module
