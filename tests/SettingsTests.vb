Imports System.IO
Imports JAR2EXE_Converter

Public Class SettingsTests
    ' Shows the main window (answering the engine-missing dialog), then Settings..., where look
    ' acts before the button named answer closes it; returns the main window, still open.
    Private Shared Function OpenSettings(ByVal answer As String, ByVal look As Action(Of dlgSettings)) As frmMain
        Dim main As frmMain = Nothing
        ' ShowMain runs inside Modal.Answer because the engine may be absent, and the message box
        ' shown at start would otherwise block the test.
        Modal.Answer(Sub() main = ShowMain())
        ' look is called only for the Settings dialog, since other windows may open while it is
        ' shown. The answer button then closes Settings.
        Modal.Answer(Sub() main.btnSettings.PerformClick(), answer, Sub(f) If TypeOf f Is dlgSettings Then look(f))
        Return main
    End Function

    <Theory>
    <InlineData(True, "1.0.0.0")>
    <InlineData(False, "File not found")>
    Public Sub SettingsShowsEngineVersions(ByVal present As Boolean, ByVal expected As String)
        Program.SetEngine(present)
        Dim versions As String() = Nothing
        ' With the engine files absent, both version labels read "File not found". With them
        ' present, both show the version of the built files.
        OpenSettings("Cancel", Sub(f) versions = {f.lblVer1.Text, f.lblVer2.Text}).Close()
        Assert.Equal({expected, expected}, versions)
    End Sub

    <Theory>
    <InlineData("OK", 0)>
    <InlineData("Cancel", 1)>
    Public Sub SettingsOkSavesChosenOverwriteAndCancelKeepsIt(ByVal answer As String, ByVal expected As Integer)
        Program.SetEngine(True)
        File.Delete(Path.Combine(Program.Folder, "config.ini"))
        ' With no config the starting value is 1, as StartTests shows. OK stores the clicked
        ' radio0 (0), while Cancel keeps 1. Either way the config is already rewritten before the
        ' window closes, and saved(1) is the line after "[JAR2EXE]".
        Dim main = OpenSettings(answer, Sub(f) f.radio0.PerformClick())
        Dim saved = File.ReadAllLines(Path.Combine(Program.Folder, "config.ini"))
        main.Close()
        Assert.Equal(expected, mdlMain.overwrite)
        Assert.Equal("overwrite=" & expected, saved(1))
    End Sub
End Class
