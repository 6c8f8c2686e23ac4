Imports System.IO
Imports JAR2EXE_Converter

Public Class SettingsTests
    ' Shows the main window (answering the engine-missing dialog), then Settings..., where look
    ' acts before the button named answer closes it.
    Private Shared Sub OpenSettings(ByVal answer As String, ByVal look As Action(Of dlgSettings))
        Dim main As frmMain = Nothing
        Modal.Answer(Sub() main = ShowMain())
        Modal.Answer(Sub() main.btnSettings.PerformClick(), answer, Sub(f) If TypeOf f Is dlgSettings Then look(f))
        main.Close()
    End Sub

    <Theory>
    <InlineData(True, "1.0.0.0")>
    <InlineData(False, "File not found")>
    Public Sub SettingsShowsEngineVersions(ByVal present As Boolean, ByVal expected As String)
        Program.SetEngine(present)
        Dim versions As String() = Nothing
        OpenSettings("Cancel", Sub(f) versions = {f.lblVer1.Text, f.lblVer2.Text})
        Assert.Equal({expected, expected}, versions)
    End Sub
End Class
