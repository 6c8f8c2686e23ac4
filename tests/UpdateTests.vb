Imports System.IO
Imports JAR2EXE_Converter

' Settings > Update engine!, against the stand-in download server (stubs/server.sh), which
' serves only HTTPS: an update over plain HTTP fails here.
Public Class UpdateTests
    Implements IDisposable

    ''' <summary>
    ''' The engine files are overwritten with short "old &lt;name&gt;" texts. Their sizes then
    ''' differ from the served files, so EngineFiles can tell old files from new ones.
    ''' </summary>
    Public Sub New()
        Program.SetEngine(True)
        For Each name In Program.Engine
            File.WriteAllText(Path.Combine(Folder, name), "old " & name)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Removing unzip.exe after each test means that tests which do not install it really run
        ' without it.
        Program.SetEngine(False, "unzip", {"unzip.exe"})
    End Sub

    ' Clicks Update engine! in the Settings dialog the main window opens; returns the titles of
    ' the windows that showed.
    Private Shared Function Update() As List(Of String)
        Dim main = ShowMain()
        Try
            ' Update engine! is clicked while Settings is shown, and Settings is then cancelled.
            ' Messages raised by the update have no Cancel button, so they are answered with OK.
            ' "Settings" is always the first title.
            Return Modal.Answer(Sub() main.btnSettings.PerformClick(), "Cancel", Sub(f) If TypeOf f Is dlgSettings Then DirectCast(f, dlgSettings).btnUpdateEngine.PerformClick())
        Finally
            main.Close()
        End Try
    End Function

    ''' <summary>
    ''' This takes a snapshot of the engine files, their .bak copies and the downloaded zips that
    ''' exist, each paired with its byte length, so runs can be compared.
    ''' </summary>
    Private Shared Function EngineFiles() As IEnumerable(Of String)
        Return Program.Engine.Concat(Program.Engine.Select(Function(n) n & ".bak")).Concat({"Midp2Exe.zip", "MidpRuntimeDLL.zip"}) _
            .Where(Function(n) File.Exists(Path.Combine(Folder, n))) _
            .Select(Function(n) n & " " & File.ReadAllBytes(Path.Combine(Folder, n)).Length)
    End Function

    <Fact>
    Public Sub UpdateReplacesEngineWithServedFiles()
        Program.SetEngine(True, "unzip", {"unzip.exe"})
        ' After a successful update the engine files match the built ones byte for byte. A count
        ' equal to Engine.Length means no .bak or zip was left.
        Assert.Equal({"Settings", "Successfully"}, Update())
        For Each name In Program.Engine
            Assert.Equal(File.ReadAllBytes(Built("Midp2Exe", name)), File.ReadAllBytes(Path.Combine(Folder, name)))
        Next
        Assert.Equal(Program.Engine.Length, EngineFiles().Count)
    End Sub

    <Fact>
    Public Sub UpdateWithoutUnzipLeavesEngine()
        Dim before = EngineFiles().ToList()
        ' Without unzip.exe an "Error" and then a "Failed" message appear. The snapshot is
        ' unchanged, so the old engine stays and no backups or zips remain.
        Assert.Equal({"Settings", "Error", "Failed"}, Update())
        Assert.Equal(before, EngineFiles())
    End Sub

    <Fact>
    Public Sub FailedDownloadPutsBackOldEngine()
        Program.SetEngine(True, "unzip", {"unzip.exe"})
        Dim before = EngineFiles().ToList()
        ' Moving the served runtime archive away makes its download fail. The Finally block moves
        ' it back so that later tests find it.
        Dim served = Path.Combine(Stubs, "bin", "site", "Download", "Midp2Exe", "MidpRuntimeDLL.zip")
        File.Move(served, served & ".gone")
        Try
            Assert.Equal({"Settings", "Failed"}, Update())
        Finally
            File.Move(served & ".gone", served)
        End Try
        ' Zip names are filtered out because a downloaded archive may remain. The engine names and
        ' sizes still match the earlier snapshot, so the old files are back and no .bak is left.
        Assert.Equal(before, EngineFiles().Where(Function(n) Not n.Contains(".zip")))
    End Sub
End Class
