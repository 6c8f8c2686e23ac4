Imports System.IO
Imports JAR2EXE_Converter

Public Class StartTests
    Private ReadOnly config As String = Path.Combine(Program.Folder, "config.ini")

    <Fact>
    Public Sub MainFormLoadsAndReportsMissingEngine()
        Program.SetEngine(False)
        Dim main As frmMain = Nothing
        Dim titles = Modal.Answer(Sub() main = ShowMain())
        ' MainFolder must be the folder the program's assembly runs from.
        Assert.Equal(Program.Folder, MainFolder)
        Assert.Equal({"Midp2Exe engine not found"}, titles)
        main.Close()
    End Sub

    ''' <summary>
    ''' In content, "|" marks a line break. A missing file, another section, another key or a value
    ''' that is not a number each fall back to 1, and the config is rewritten as exactly two lines.
    ''' </summary>
    <Theory>
    <InlineData(Nothing, 1)>
    <InlineData("[JAR2EXE]|overwrite=2", 2)>
    <InlineData("[Other]|overwrite=2", 1)>
    <InlineData("[JAR2EXE]|skip=2", 1)>
    <InlineData("[JAR2EXE]|overwrite=two", 1)>
    Public Sub StartReadsConfigOrRewritesIt(ByVal content As String, ByVal expected As Integer)
        Program.SetEngine(True)
        If content Is Nothing Then File.Delete(config) Else File.WriteAllText(config, content.Replace("|", vbCrLf))
        ' Starting from 0 means that a result of 1 proves the program set the value while loading.
        mdlMain.overwrite = 0
        Dim main = ShowMain()
        ' The file is read before Close because closing saves the config again, as the next test
        ' shows; reading here captures what start-up wrote.
        Dim written = File.ReadAllLines(config)
        main.Close()
        Assert.Equal(expected, mdlMain.overwrite)
        Assert.Equal({"[JAR2EXE]", "overwrite=" & expected}, written)
    End Sub

    <Fact>
    Public Sub ClosingMainWindowSavesConfig()
        Program.SetEngine(True)
        Dim main = ShowMain()
        ' The value is changed after loading, so the saved 2 can only come from closing the
        ' window.
        mdlMain.overwrite = 2
        main.Close()
        Assert.Equal({"[JAR2EXE]", "overwrite=2"}, File.ReadAllLines(config))
    End Sub

    <Fact>
    Public Sub AboutShowsVersionAndPictures()
        Program.SetEngine(True)
        Dim main = ShowMain()
        Dim about As dlgAbout = Nothing
        Dim shown As String = Nothing
        ' The label is read inside look while the About dialog is still shown, before OK closes
        ' it.
        Modal.Answer(Sub() main.btnAbout.PerformClick(), look:=Sub(f)
                                                                   about = f
                                                                   shown = about.lblVersion.Text
                                                               End Sub)
        main.Close()
        Assert.Equal("Version: " & GetType(frmMain).Assembly.GetName().Version.ToString, shown)
        ' The pictures are checked after the dialog has closed, through the reference kept in
        ' look.
        Assert.All({about.picLogo, about.picProject, about.picEngine}, Sub(p) Assert.NotNull(p.Image))
    End Sub

    <Fact>
    Public Sub HelpPagesOfTheLinksAreInProgramFolder()
        ' The help pages must be copied under webpage beside the program.
        Assert.True(File.Exists(Path.Combine(Program.Folder, "webpage", "Midp2Exe.htm")))
        Assert.True(File.Exists(Path.Combine(Program.Folder, "webpage", "MidpOverview.htm")))
    End Sub
End Class
