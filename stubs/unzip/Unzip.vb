' Stand-in for unzip.exe, a 7-Zip style extractor: "unzip e <zip> -o<folder>" extracts every
' file of the archive, without its folders, into the folder, overwriting what is there.
Module Unzip
    <DllImport("libc")>
    Private Function chmod(ByVal path As String, ByVal mode As Integer) As Integer
    End Function

    Function Main(ByVal args As String()) As Integer
        Try
            Dim folder = args.First(Function(a) a.StartsWith("-o")).Substring(2)
            Using zip = ZipFile.OpenRead(args(1))
                For Each entry In zip.Entries
                    If entry.Name = "" Then Continue For
                    Dim target = Path.Combine(folder, entry.Name)
                    entry.ExtractToFile(target, True)
                    ' The Unix mode that the archive keeps, restored as 7-Zip does
                    Dim mode = (entry.ExternalAttributes >> 16) And &O777
                    If mode <> 0 Then chmod(target, mode)
                Next
            End Using
            Return 0
        Catch ex As Exception
            Console.Error.WriteLine(ex.Message)
            Return 2
        End Try
    End Function
End Module
