Imports JAR2EXE_Converter

Public Class StartTests
    <Fact>
    Public Sub MainFormLoadsAndReportsMissingEngine()
        Program.SetEngine(False)
        Dim main As frmMain = Nothing
        Dim titles = Modal.Answer(Sub() main = ShowMain())
        Assert.Equal(Program.Folder, MainFolder)
        Assert.Equal({"Midp2Exe engine not found"}, titles)
        main.Close()
    End Sub
End Class
