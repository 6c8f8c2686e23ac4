Imports JAR2EXE_Converter

Public Class StartTests
    <Fact>
    Public Sub MainFormLoadsAndReportsMissingEngine()
        Dim main = JAR2EXE_Converter.My.MyProject.Forms.frmMain
        Dim titles = Modal.Answer(Sub() main.Show())
        Assert.Equal(IO.Path.GetDirectoryName(GetType(frmMain).Assembly.Location), MainFolder)
        Assert.Equal({"Midp2Exe engine not found"}, titles)
        main.Close()
    End Sub
End Class
