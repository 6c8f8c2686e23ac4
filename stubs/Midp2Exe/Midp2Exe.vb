' Stand-in for the Midp2Exe engine's compiler, Midp2Exe.exe. "Midp2Exe -jar <file> -o <name>"
' writes <name>: a copy of this program with the JAR appended and the JAR's length in the last
' 8 bytes. Such a copy, started without arguments, hands its JAR to MidpRuntimeDLL.dll.
Module Midp2Exe
    Function Main(ByVal args As String()) As Integer
        Dim self = Reflection.Assembly.GetExecutingAssembly().Location
        Try
            If args.Length = 0 Then
                Dim bytes = File.ReadAllBytes(self)
                Dim length = CInt(BitConverter.ToInt64(bytes, bytes.Length - 8))
                MidpRuntime.Run(New MemoryStream(bytes, bytes.Length - 8 - length, length))
                Return 0
            End If
            Dim jar = File.ReadAllBytes(args(Array.IndexOf(args, "-jar") + 1))
            Dim attributes = MidpRuntime.ReadManifest(New MemoryStream(jar))
            If attributes Is Nothing OrElse Not attributes.ContainsKey("MIDlet-1") Then
                Console.Error.WriteLine("Not a MIDP application: no MIDlet-1 in META-INF/MANIFEST.MF")
                Return 1
            End If
            Dim name = args(Array.IndexOf(args, "-o") + 1)
            ' File.Copy keeps this file's permission to be executed, so the copy can be run too
            File.Copy(self, name, True)
            Using output As New FileStream(name, FileMode.Append)
                output.Write(jar, 0, jar.Length)
                output.Write(BitConverter.GetBytes(CLng(jar.Length)), 0, 8)
            End Using
            Return 0
        Catch ex As Exception
            Console.Error.WriteLine(ex.Message)
            Return 1
        End Try
    End Function
End Module
