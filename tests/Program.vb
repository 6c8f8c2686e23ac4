Imports System.IO
Imports System.IO.Compression

' The program's folder as the tests find it, and what they put into it.
Module Program
    Public ReadOnly Folder As String = Path.GetDirectoryName(GetType(JAR2EXE_Converter.frmMain).Assembly.Location)
    Public ReadOnly Stubs As String = Path.GetFullPath(Path.Combine(Folder, "..", "..", "..", "..", "stubs"))
    Public ReadOnly Engine As String() = {"Midp2Exe.exe", "MidpRuntimeDLL.dll"}

    ' Puts the stand-in engine (or other files of a stand-in) into the program folder, or takes
    ' them out.
    Sub SetEngine(ByVal present As Boolean, Optional ByVal stub As String = "Midp2Exe", Optional ByVal names As String() = Nothing)
        For Each name In If(names, Engine)
            If present Then
                File.Copy(Built(stub, name), Path.Combine(Folder, name), True)
            Else
                File.Delete(Path.Combine(Folder, name))
            End If
        Next
    End Sub

    Function Built(ByVal stub As String, ByVal name As String) As String
        Return Path.Combine(Stubs, stub, "bin", "Debug", "net48", name)
    End Function

    ' Makes a JAR in a new folder whose manifest holds the given lines (none: no manifest).
    Function MakeJar(ByVal ParamArray manifest As String()) As String
        Dim jar = Path.Combine(NewFolder(), "Snake Game.jar")
        Using zip = ZipFile.Open(jar, ZipArchiveMode.Create)
            Using writer As New StreamWriter(zip.CreateEntry(If(manifest.Length = 0, "snake/Main.class", "META-INF/MANIFEST.MF")).Open())
                writer.Write(String.Join(vbCrLf, manifest) & vbCrLf)
            End Using
        End Using
        Return jar
    End Function

    Function MidpJar() As String
        Return MakeJar("Manifest-Version: 1.0", "MIDlet-Name: Snake Game", "MIDlet-Vendor: Test Vendor", "MIDlet-Version: 1.0", "MIDlet-1: Snake, /snake.png, snake.Main")
    End Function

    Function NewFolder() As String
        Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    End Function

    ' Runs an exe with mono and returns what it printed.
    Function RunMono(ByVal exe As String) As String
        Dim start As New ProcessStartInfo("mono", """" & exe & """") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using p = Process.Start(start)
            Dim text = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return text
        End Using
    End Function

    ' The main window as the program creates it (its default instance), shown.
    Function ShowMain() As JAR2EXE_Converter.frmMain
        Dim main = JAR2EXE_Converter.My.MyProject.Forms.frmMain
        main.Show()
        Return main
    End Function
End Module
