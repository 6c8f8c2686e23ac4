Imports System.IO
Imports JAR2EXE_Converter

''' <summary>
''' xUnit builds a new instance for each test and disposes it afterwards, so every test starts with
''' a freshly shown main window, a new empty output folder and the engine files copied into the
''' program folder.
''' </summary>
Public Class CompileTests
    Implements IDisposable

    Private ReadOnly main As frmMain
    Private ReadOnly output As String = Program.NewFolder()

    Public Sub New()
        ' The engine goes into the program folder before the window is shown, so ShowMain can be
        ' called outside Modal.Answer here; StartTests shows a message box at start when the
        ' engine is missing.
        Program.SetEngine(True)
        main = ShowMain()
        ' MidpJar's manifest has MIDlet-1 and the file is named "Snake Game.jar", which is why the
        ' compiled program is looked for as "Snake Game.exe".
        main.txtJARFile.Text = Program.MidpJar()
        main.txtOutput.Text = output
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        main.Close()
    End Sub

    <Fact>
    Public Sub CompileWritesRunnableExeAndRuntime()
        Dim titles = Modal.Answer(Sub() main.btnCompile.PerformClick())
        Assert.Equal({"Successfully"}, titles)
        Assert.True(File.Exists(Path.Combine(output, "MidpRuntimeDLL.dll")))
        ' Running the result with mono prints the manifest's MIDlet-Name, which shows that the exe
        ' carries the JAR. No output.exe may be left in the program folder afterwards.
        Assert.Contains("MIDlet-Name: Snake Game", Program.RunMono(Path.Combine(output, "Snake Game.exe")))
        Assert.False(File.Exists(Path.Combine(Program.Folder, "output.exe")))
    End Sub

    ''' <summary>
    ''' Covers every overwrite value with an existing exe. 0 keeps it without asking. 1 replaces it
    ''' silently. 2 asks "Confirm to overwrite" and replaces it only on Yes. The titles are joined
    ''' with spaces, so "Confirm to overwrite Successfully" means two windows.
    ''' </summary>
    <Theory>
    <InlineData(0, "OK", "Nothing changed", False)>
    <InlineData(1, "OK", "Successfully", True)>
    <InlineData(2, "Yes", "Confirm to overwrite Successfully", True)>
    <InlineData(2, "No", "Confirm to overwrite Nothing changed", False)>
    Public Sub CompileFollowsOverwriteSetting(ByVal setting As Integer, ByVal answer As String, ByVal expected As String, ByVal replaced As Boolean)
        Dim exe = Path.Combine(output, "Snake Game.exe")
        File.WriteAllText(exe, "old")
        mdlMain.overwrite = setting
        Dim titles = Modal.Answer(Sub() main.btnCompile.PerformClick(), answer)
        Assert.Equal(expected, String.Join(" ", titles))
        Assert.Equal(replaced, File.ReadAllText(exe) <> "old")
    End Sub

    <Fact>
    Public Sub CompileOfNonMidpJarFails()
        ' This manifest has no MIDlet-1, so the engine refuses the JAR. "Failed" is the only
        ' message, and nothing may reach the output folder.
        main.txtJARFile.Text = Program.MakeJar("Manifest-Version: 1.0", "Main-Class: snake.Main")
        Dim titles = Modal.Answer(Sub() main.btnCompile.PerformClick())
        Assert.Equal({"Failed"}, titles)
        Assert.Empty(Directory.GetFiles(output))
    End Sub

    <Fact>
    Public Sub TestRunsConvertedJarAndCleansUp()
        ' This folder is created in advance so that the test proves Test deletes it, not merely
        ' that it never appeared.
        Directory.CreateDirectory(Path.Combine(Program.Folder, "output-properties"))
        Dim titles = Modal.Answer(Sub() main.btnTest.PerformClick())
        ' Test opens no modal window and leaves nothing behind: no output.exe or output-properties
        ' in the program folder, and no file in the output folder.
        Assert.Empty(titles)
        Assert.False(File.Exists(Path.Combine(Program.Folder, "output.exe")))
        Assert.False(Directory.Exists(Path.Combine(Program.Folder, "output-properties")))
        Assert.Empty(Directory.GetFiles(output))
    End Sub
End Class
