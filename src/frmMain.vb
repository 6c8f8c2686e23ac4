' Main window of a front end that turns a JAR file into output in a chosen folder. On load, it
' fixes the program folder in the shared MainFolder field and makes it the working directory,
' checks the engine and reads the saved configuration; the configuration is saved again on
' closing. The buttons fill the shared JARFile and output fields, validate them with CheckFile,
' CheckFolder and CheckEngine, and only then call Compile or Test. The links open local help
' pages.
Imports System.ComponentModel

Public Class frmMain

#Region "Form Control"
    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'Save current configuration
        SaveConfig()
    End Sub

    ''' <summary>
    ''' The trailing backslash is trimmed so that later concatenations such as MainFolder &amp;
    ''' "\webpage\..." give one separator, and the output-folder comparison matches. For example,
    ''' "C:\Tools\" becomes "C:\Tools".
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        'Set main folder
        MainFolder = My.Application.Info.DirectoryPath
        If MainFolder.EndsWith("\") Then MainFolder = MainFolder.Remove(MainFolder.Length - 1, 1)
        'Initial configuration

        System.IO.Directory.SetCurrentDirectory(MainFolder)
        'Check engine
        If CheckEngine(MainFolder) = False Then dlgCheckEngine.ShowDialog()
        ' Read even without the engine, so that closing does not save the default over it.
        LoadConfig()
    End Sub
#End Region

#Region "Button 'Select JAR File'"
    Private Sub btnJARFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnJARFile.Click
        dlgJARFile.ShowDialog()
    End Sub

    ''' <summary>
    ''' Runs only when the user confirms a file. JARFile keeps the chosen path even if CheckFile
    ''' rejects it, but the click handlers reread the path from txtJARFile, so a cleared box still
    ''' blocks use.
    ''' </summary>
    Private Sub dlgJARFile_FileOk(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dlgJARFile.FileOk
        'Set txtJARFile
        JARFile = dlgJARFile.FileName
        'Check JARFile
        If Not CheckFile(JARFile) Then txtJARFile.Text = "" : Exit Sub
        'Success
        txtJARFile.Text = JARFile
    End Sub
#End Region

#Region "Button 'Select Output Directory'"
    Private Sub btnOutput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOutput.Click
        dlgOutput.ShowDialog()
        output = dlgOutput.SelectedPath
        If Not CheckFolder(output) Then txtOutput.Text = "" : Exit Sub
        ' Trimming happens after the folder check and before the comparison, so "C:\Tools\" and
        ' "C:\Tools" compare equal, ignoring case.
        If output.EndsWith("\") Then output = output.Remove(output.Length - 1, 1)
        'Check the Output Directory
        If String.Equals(output, MainFolder, StringComparison.CurrentCultureIgnoreCase) Then
            MsgBox("You must not select the main program folder", MsgBoxStyle.Exclamation, "Error")
            txtOutput.Text = ""
        Else
            txtOutput.Text = output
        End If
    End Sub
#End Region

#Region "Run Midp2Exe command lines"
    ''' <summary>
    ''' Both fields are reread from the text boxes, so edits typed into the boxes count. Each check
    ''' exits quietly on failure, and the engine is checked again on every click rather than
    ''' trusting the load-time result.
    ''' </summary>
    Private Sub btnCompile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCompile.Click
        JARFile = txtJARFile.Text
        output = txtOutput.Text

        'Check JAR file
        If Not CheckFile(JARFile) Then Exit Sub

        'Check Output Directory
        If Not CheckFolder(output) Then Exit Sub

        'Check engine
        If CheckEngine(MainFolder) = False Then
            dlgCheckEngine.ShowDialog()
        Else
            Compile()
        End If
    End Sub

    ''' <summary>
    ''' Unlike compiling, testing needs no output folder, so only the JAR file and the engine are
    ''' checked.
    ''' </summary>
    Private Sub btnTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTest.Click
        JARFile = txtJARFile.Text
        output = txtOutput.Text

        'Check JAR file
        If Not CheckFile(JARFile) Then Exit Sub

        'Check engine
        If CheckEngine(MainFolder) = False Then
            dlgCheckEngine.ShowDialog()
        Else
            Test()
        End If
    End Sub
#End Region

#Region "Extra Buttons"
    Private Sub btnSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSettings.Click
        dlgSettings.ShowDialog()
    End Sub

    Private Sub btnAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbout.Click
        dlgAbout.ShowDialog()
    End Sub

    ''' <summary>
    ''' End stops the whole program at once.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        End
    End Sub

    Private Sub linkMidp2Exe_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkMidp2Exe.LinkClicked
        ' A missing page makes the click do nothing. Otherwise the .htm path is handed to the
        ' shell, which opens it with its associated program.
        If IO.File.Exists(MainFolder & "\webpage\Midp2Exe.htm") = False Then Exit Sub
        Dim myweb As New Process
        myweb.StartInfo.FileName = MainFolder & "\webpage\Midp2Exe.htm"
        myweb.Start()
    End Sub

    Private Sub linkMidpApp_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkMidpApp.LinkClicked
        If IO.File.Exists(MainFolder & "\webpage\MidpOverview.htm") = False Then Exit Sub
        Dim myweb As New Process
        myweb.StartInfo.FileName = MainFolder & "\webpage\MidpOverview.htm"
        myweb.Start()
    End Sub

    Private Sub linkEmulator_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkEmulator.LinkClicked
        ' Opens the same page as linkMidp2Exe.
        If IO.File.Exists(MainFolder & "\webpage\Midp2Exe.htm") = False Then Exit Sub
        Dim myweb As New Process
        myweb.StartInfo.FileName = MainFolder & "\webpage\Midp2Exe.htm"
        myweb.Start()
    End Sub
#End Region

End Class
