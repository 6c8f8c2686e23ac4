Imports System.IO
Imports JAR2EXE_Converter

' Choosing the JAR file and the output folder in the main window.
Public Class ChooseTests
    Implements IDisposable

    Private ReadOnly main As frmMain

    Public Sub New()
        Program.SetEngine(True)
        main = ShowMain()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        main.Close()
    End Sub

    <Theory>
    <InlineData("Snake Game.jar", False)>
    <InlineData("empty.jar", True)>
    <InlineData("notes.txt", True)>
    Public Sub ChoosingJarChecksIt(ByVal name As String, ByVal refused As Boolean)
        Dim folder = Path.GetDirectoryName(Program.MidpJar())
        File.WriteAllBytes(Path.Combine(folder, "empty.jar"), {})
        File.WriteAllText(Path.Combine(folder, "notes.txt"), "notes")
        Dim jar = Path.Combine(folder, name)
        ' Typed into the file name box of the dialog, then Open. The dialog starts in the JAR's
        ' folder: Mono's ignores Open while it shows a last folder that no longer exists.
        main.dlgJARFile.InitialDirectory = folder
        Dim titles = Modal.Answer(Sub() main.btnJARFile.PerformClick(), "Open",
                                  Sub(f) If f.Text = "Select JAR file to open" Then Modal.AllControls(f).OfType(Of ComboBox).First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.Text = "").Text = jar)
        Assert.Equal(If(refused, "", jar), main.txtJARFile.Text)
        Assert.Equal(refused, titles.Contains("Error"))
    End Sub

    <Theory>
    <InlineData("")>
    <InlineData("/no/such/file.jar")>
    Public Sub CheckFileRefusesEmptyAndMissingName(ByVal name As String)
        Dim ok = True
        Assert.Equal({"Error"}, Modal.Answer(Sub() ok = CheckFile(name)))
        Assert.False(ok)
    End Sub

    <Theory>
    <InlineData("other", False)>
    <InlineData("program", True)>
    <InlineData("missing", True)>
    <InlineData("", True)>
    Public Sub ChoosingOutputFolderChecksIt(ByVal which As String, ByVal refused As Boolean)
        Dim folder = If(which = "program", Program.Folder, If(which = "missing", Path.Combine(NewFolder(), "gone"), If(which = "", "", NewFolder())))
        ' The dialog is cancelled, which leaves the path it was given
        main.dlgOutput.SelectedPath = folder
        Dim titles = Modal.Answer(Sub() main.btnOutput.PerformClick(), "Cancel")
        Assert.Equal(If(refused, "", folder), main.txtOutput.Text)
        Assert.Equal(refused, titles.Contains("Error"))
    End Sub
End Class
