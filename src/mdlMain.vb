Imports System.IO
Module mdlMain
    ''' <summary>
    ''' Conversion mode read by Compile: 0 never replaces an existing output exe, 1 always replaces
    ''' it, 2 asks the user first; LoadConfig and SaveConfig persist it, and it falls back to 1
    ''' whenever the config is missing or unreadable.
    ''' </summary>
    Public overwrite As Integer = 1
    Public JARFile As String
    ''' <summary>
    ''' Destination directory that Compile copies the finished exe and the runtime DLL into.
    ''' </summary>
    Public output As String
    ''' <summary>
    ''' Folder that holds the engine, unzip.exe, config.ini and the temporary output.exe; every path
    ''' in this module is built from it.
    ''' </summary>
    Public MainFolder As String
    ''' <summary>
    ''' Result flag for UpdateEngine, which is a Sub: True only after both engine files were
    ''' downloaded, extracted and verified.
    ''' </summary>
    Public EngineUpdated As Boolean
    ''' <summary>
    ''' Reports True only when both the converter exe and its runtime DLL are present in the given
    ''' folder.
    ''' </summary>
    Public Function CheckEngine(ByVal MainFolder As String) As Boolean
        If Not File.Exists(MainFolder + "\Midp2Exe.exe") Then
            Return False
        End If
        If Not File.Exists(MainFolder + "\MidpRuntimeDLL.dll") Then
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Runs the checks in order and shows a message for the first failure only: empty path, missing
    ''' file, wrong extension, then zero length; any exception from FileInfo also yields False.
    ''' </summary>
    Public Function CheckFile(ByVal path As String) As Boolean
        If path = "" Or path Is Nothing Then
            MsgBox("You have to select a JAR file to convert", MsgBoxStyle.Exclamation, "Error")
            Return False
        End If
        Try
            Dim fi As New FileInfo(path)
            If Not fi.Exists Then
                MsgBox("File not found", MsgBoxStyle.Exclamation, "Error")
                Return False
            End If
            ' The comparison ignores case, so "Game.JAR" is accepted while "game.zip" is not.
            If Not String.Equals(fi.Extension, ".jar", StringComparison.OrdinalIgnoreCase) Then
                MsgBox("Not a JAR file", MsgBoxStyle.Exclamation, "Error")
                Return False
            End If
            If fi.Length = 0 Then
                MsgBox("Zero-byte file", MsgBoxStyle.Exclamation, "Error")
                Return False
            End If
            Return True
        Catch ex As Exception
            MsgBox("Error: " + ex.Message, MsgBoxStyle.Exclamation, "Error")
            Return False
        End Try
    End Function
    Public Function CheckFolder(ByVal path As String) As Boolean
        If path = "" Or path Is Nothing Then
            MsgBox("You have to select an output directory", MsgBoxStyle.Exclamation, "Error")
            Return False
        Else
            If Not Directory.Exists(path) Then
                MsgBox("Directory not exists", MsgBoxStyle.Exclamation, "Error")
                Return False
            Else
                Return True
            End If
        End If
    End Function
    Public Sub Compile()
        ' The exe keeps the JAR's base name, e.g. "C:\apps\snake.jar" gives "snake.exe".
        Dim fileN As String = System.IO.Path.GetFileNameWithoutExtension(JARFile) + ".exe"
        Dim message As String
        Try
            ' A leftover output.exe is removed first so that the existence check after the run
            ' proves this run produced it.
            If System.IO.File.Exists(MainFolder + "\output.exe") Then
                System.IO.File.Delete(MainFolder + "\output.exe")
            End If
            ' Waits for the converter to exit; the exe and "output.exe" are relative names, so
            ' this relies on the current directory being MainFolder.
            Shell("Midp2Exe.exe -jar " + Chr(34) + JARFile + Chr(34) + " -o " + Chr(34) + "output.exe" + Chr(34), vbHide, True)
            If Not System.IO.File.Exists(MainFolder + "\output.exe") Then
                MsgBox("Compile failed, no output file", MsgBoxStyle.Exclamation, "Failed")
                Exit Sub
            End If
            ' Only the exe's presence decides the overwrite path; whenever the exe is copied, the
            ' DLL is copied over any existing one too.
            If System.IO.File.Exists(output + "\" + fileN) Then
                ' An overwrite value outside 0 to 2 copies nothing and shows no message, but the
                ' temporary output.exe is still deleted below.
                Select Case overwrite
                    Case 0 'Disable Overwrite
                        MsgBox("Output files existed in the output directory. Nothing changed in the output directory", MsgBoxStyle.Information, "Nothing changed")
                    Case 1 'Default & Enable Overwrite
                        System.IO.File.Copy(MainFolder + "\output.exe", output + "\" + fileN, True)
                        System.IO.File.Copy(MainFolder + "\MidpRuntimeDLL.dll", output + "\MidpRuntimeDLL.dll", True)
                        MsgBox("Compiled successfully!", MsgBoxStyle.Information, "Successfully")
                    Case 2 'Confirm
                        Select Case MsgBox("Output files existed in the output directory. Do you want to overwrite them?", _
    MsgBoxStyle.YesNo, "Confirm to overwrite")
                            Case MsgBoxResult.Yes
                                System.IO.File.Copy(MainFolder + "\output.exe", output + "\" + fileN, True)
                                System.IO.File.Copy(MainFolder + "\MidpRuntimeDLL.dll", output + "\MidpRuntimeDLL.dll", True)
                                MsgBox("Compiled successfully!", MsgBoxStyle.Information, "Successfully")
                            Case MsgBoxResult.No
                                MsgBox("Output files existed in the output directory. Nothing changed in the output directory", MsgBoxStyle.Information, "Nothing changed")
                        End Select
                End Select
            Else 'Necessary to copy
                System.IO.File.Copy(MainFolder + "\output.exe", output + "\" + fileN, True)
                System.IO.File.Copy(MainFolder + "\MidpRuntimeDLL.dll", output + "\MidpRuntimeDLL.dll", True)
                MsgBox("Compiled successfully!", MsgBoxStyle.Information, "Successfully")
            End If
            ' The temporary output.exe is removed on every path that reaches here, whether or not
            ' it was copied.
            If System.IO.File.Exists(MainFolder + "\output.exe") Then
                System.IO.File.Delete(MainFolder + "\output.exe")
            End If
        Catch ex As Exception
            message = "Compile failed" + vbNewLine + _
            "Error: " + ex.Message + vbNewLine
            MsgBox(message, MsgBoxStyle.Exclamation, "Failed")
            ' On an exception the temporary output is cleaned up as well, so a later run never
            ' mistakes it for fresh output.
            If System.IO.File.Exists(MainFolder + "\output.exe") Then
                System.IO.File.Delete(MainFolder + "\output.exe")
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Converts the JAR the same way as Compile but runs the result in place instead of copying it,
    ''' and keeps nothing afterwards.
    ''' </summary>
    Public Sub Test()
        Try
            If System.IO.File.Exists(MainFolder + "\output.exe") Then
                System.IO.File.Delete(MainFolder + "\output.exe")
            End If
            Shell("Midp2Exe.exe -jar " + Chr(34) + JARFile + Chr(34) + " -o " + Chr(34) + "output.exe" + Chr(34), vbHide, True)
            If Not File.Exists(MainFolder + "\output.exe") Then
                MsgBox("Compile failed, no output file", MsgBoxStyle.Exclamation, "Failed")
                Exit Sub
            End If
            ' The main form is minimized while the generated exe runs, and Shell waits for it to
            ' exit before the form is restored.
            frmMain.WindowState = FormWindowState.Minimized
            Shell("output.exe", vbNormalFocus, True)
            frmMain.WindowState = FormWindowState.Normal
            If System.IO.File.Exists(MainFolder + "\output.exe") Then
                System.IO.File.Delete(MainFolder + "\output.exe")
            End If
            ' Deletes the output-properties folder in MainFolder, with its contents, after the
            ' test run.
            If System.IO.Directory.Exists(MainFolder + "\output-properties") Then
                System.IO.Directory.Delete(MainFolder + "\output-properties", True)
            End If
        Catch ex As Exception
            MsgBox("Error: " + ex.Message + vbNewLine, MsgBoxStyle.Exclamation, "Failed")
            If System.IO.File.Exists(MainFolder + "\output.exe") Then
                System.IO.File.Delete(MainFolder + "\output.exe")
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Expects config.ini to hold "[JAR2EXE]" on the first line and "overwrite=N" on the second;
    ''' any other content resets overwrite to 1 and rewrites the file.
    ''' </summary>
    Public Sub LoadConfig()
        If File.Exists(MainFolder + "\config.ini") Then
            Dim iFile As New System.IO.StreamReader(MainFolder + "\config.ini", System.Text.Encoding.Default)
            Try
                Dim temp As String
                temp = iFile.ReadLine
                ' At end of file ReadLine returns Nothing, which does not equal the header, so an
                ' empty file takes this reset path.
                If Not temp = "[JAR2EXE]" Then
                    iFile.Close()
                    overwrite = 1
                    SaveConfig()
                    Exit Sub
                End If
                temp = iFile.ReadLine
                ' A missing second line makes temp Nothing, and StartsWith then throws, which the
                ' Catch below handles with the same reset.
                If Not temp.StartsWith("overwrite=", StringComparison.OrdinalIgnoreCase) Then
                    iFile.Close()
                    overwrite = 1
                    SaveConfig()
                    Exit Sub
                End If
                ' Strips the 10-character "overwrite=" prefix, e.g. "overwrite=2" becomes 2; a
                ' non-numeric value makes CInt throw and is handled by the Catch.
                overwrite = CInt(temp.Remove(0, 10))
                iFile.Close()
            Catch ex As Exception
                iFile.Close()
                overwrite = 1
                SaveConfig()
            End Try
        Else
            overwrite = 1
            SaveConfig()
        End If
    End Sub
    Public Sub SaveConfig()
        ' Opens without append, so the file always contains just the two lines LoadConfig expects.
        Dim oFile As New System.IO.StreamWriter(MainFolder + "\config.ini", False, System.Text.Encoding.Default)
        oFile.WriteLine("[JAR2EXE]")
        oFile.WriteLine("overwrite=" + overwrite.ToString)
        oFile.Close()
    End Sub
    ''' <summary>
    ''' Replaces the two engine files with downloaded copies, keeping the old ones as .bak files
    ''' until the new ones are confirmed.
    ''' </summary>
    Public Sub UpdateEngine()
        ' Each precondition failure leaves the existing engine files untouched and sets
        ' EngineUpdated to False.
        If Not My.Computer.Network.IsAvailable() Then
            MsgBox("No Internet connection", MsgBoxStyle.Exclamation, "Error")
            EngineUpdated = False
            Exit Sub
        End If
        If Not My.Computer.Network.Ping("midp-tools.example") Then
            MsgBox("Cannot connect to download address", MsgBoxStyle.Exclamation, "Error")
            EngineUpdated = False
            Exit Sub
        End If
        If Not File.Exists(MainFolder + "\unzip.exe") Then
            MsgBox("ZIP decompression engine not found", MsgBoxStyle.Exclamation, "Error")
            EngineUpdated = False
            Exit Sub
        End If
        ' The current engine files are renamed, not deleted, so the Catch block can restore them
        ' if any later step fails.
        If File.Exists(MainFolder + "\Midp2Exe.exe") Then
            My.Computer.FileSystem.RenameFile(MainFolder + "\Midp2Exe.exe", "Midp2Exe.exe.bak")
        End If
        If File.Exists(MainFolder + "\MidpRuntimeDLL.dll") Then
            My.Computer.FileSystem.RenameFile(MainFolder + "\MidpRuntimeDLL.dll", "MidpRuntimeDLL.dll.bak")
        End If
        Try
            ' Stale archives are removed first so the existence checks after downloading refer
            ' only to this download.
            If File.Exists(MainFolder + "\Midp2Exe.zip") Then File.Delete(MainFolder + "\Midp2Exe.zip")
            If File.Exists(MainFolder + "\MidpRuntimeDLL.zip") Then File.Delete(MainFolder + "\MidpRuntimeDLL.zip")
            My.Computer.Network.DownloadFile("https://files.midp-tools.example/Download/Midp2Exe/Midp2Exe.zip", MainFolder + "\Midp2Exe.zip")
            My.Computer.Network.DownloadFile("https://files.midp-tools.example/Download/Midp2Exe/MidpRuntimeDLL.zip", MainFolder + "\MidpRuntimeDLL.zip")
            ' These bare exceptions only send control to the Catch block, which restores the
            ' backups.
            If Not File.Exists(MainFolder + "\Midp2Exe.zip") Then Throw New Exception
            If Not File.Exists(MainFolder + "\MidpRuntimeDLL.zip") Then Throw New Exception
            ' Runs unzip.exe and waits for it, extracting each archive into MainFolder; the checks
            ' that follow confirm that the extracted engine files exist.
            Shell("unzip.exe e " + Chr(34) + MainFolder + "\Midp2Exe.zip" + Chr(34) + " -o" + Chr(34) + MainFolder + Chr(34), vbHide, True)
            Shell("unzip.exe e " + Chr(34) + MainFolder + "\MidpRuntimeDLL.zip" + Chr(34) + " -o" + Chr(34) + MainFolder + Chr(34), vbHide, True)
            If Not File.Exists(MainFolder + "\Midp2Exe.exe") Then Throw New Exception
            If Not File.Exists(MainFolder + "\MidpRuntimeDLL.dll") Then Throw New Exception
            If File.Exists(MainFolder + "\Midp2Exe.zip") Then File.Delete(MainFolder + "\Midp2Exe.zip")
            If File.Exists(MainFolder + "\MidpRuntimeDLL.zip") Then File.Delete(MainFolder + "\MidpRuntimeDLL.zip")
            ' The backups are discarded only after both new engine files have been verified.
            File.Delete(MainFolder + "\Midp2Exe.exe.bak")
            File.Delete(MainFolder + "\MidpRuntimeDLL.dll.bak")
            EngineUpdated = True
        Catch ex As Exception
            EngineUpdated = False
            ' For each backup, any partially written new file is deleted and the .bak file is
            ' renamed back to its original name.
            If File.Exists(MainFolder + "\Midp2Exe.exe.bak") Then
                If File.Exists(MainFolder + "\Midp2Exe.exe") Then File.Delete(MainFolder + "\Midp2Exe.exe")
                My.Computer.FileSystem.RenameFile(MainFolder + "\Midp2Exe.exe.bak", "Midp2Exe.exe")
            End If
            If File.Exists(MainFolder + "\MidpRuntimeDLL.dll.bak") Then
                If File.Exists(MainFolder + "\MidpRuntimeDLL.dll") Then File.Delete(MainFolder + "\MidpRuntimeDLL.dll")
                My.Computer.FileSystem.RenameFile(MainFolder + "\MidpRuntimeDLL.dll.bak", "MidpRuntimeDLL.dll")
            End If
        End Try
    End Sub
End Module
