' Stand-in for the Midp2Exe engine's runtime library, MidpRuntimeDLL.dll, which runs a MIDlet
' suite in the Win32 NHAL emulator. This one "runs" it by printing what its manifest names.
Public Module MidpRuntime
    ' The attributes of a JAR's META-INF/MANIFEST.MF, or Nothing when the JAR has none.
    Public Function ReadManifest(ByVal jar As Stream) As Dictionary(Of String, String)
        Using zip As New ZipArchive(jar)
            Dim entry = zip.GetEntry("META-INF/MANIFEST.MF")
            If entry Is Nothing Then Return Nothing
            Dim attributes As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            Dim name As String = Nothing
            Using reader As New StreamReader(entry.Open())
                Dim line = reader.ReadLine()
                While line IsNot Nothing
                    If line.StartsWith(" ") AndAlso name IsNot Nothing Then
                        ' A continuation line
                        attributes(name) &= line.Substring(1)
                    ElseIf line.Contains(":") Then
                        name = line.Substring(0, line.IndexOf(":")).Trim()
                        attributes(name) = line.Substring(line.IndexOf(":") + 1).Trim()
                    End If
                    line = reader.ReadLine()
                End While
            End Using
            Return attributes
        End Using
    End Function

    ' Prints the suite's name, vendor and version, then each MIDlet-n line.
    Public Sub Run(ByVal jar As Stream)
        Dim attributes = ReadManifest(jar)
        Dim value As String = Nothing
        For Each key In {"MIDlet-Name", "MIDlet-Vendor", "MIDlet-Version"}
            attributes.TryGetValue(key, value)
            Console.WriteLine(key & ": " & value)
        Next
        Dim n = 1
        While attributes.TryGetValue("MIDlet-" & n, value)
            Console.WriteLine("MIDlet-" & n & ": " & value)
            n += 1
        End While
    End Sub
End Module
