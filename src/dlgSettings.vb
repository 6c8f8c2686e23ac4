' Settings dialog that shows and edits the shared overwrite choice (0, 1 or 2) through three radio
' buttons and shows the file versions of the engine files in MainFolder. On Shown it copies
' overwrite into the radios and reads the versions. OK writes the selection back to overwrite and
' calls SaveConfig before closing, while Cancel closes without touching overwrite. The update
' button runs UpdateEngine, reports success from the shared EngineUpdated flag and then re-reads
' the versions.
Imports JAR2EXE_Converter.mdlMain

Public Class dlgSettings

    Public Sub DisplayOverwrite()
        ' A value other than 0, 1 or 2 matches no case, so the radios keep whatever state the
        ' designer gave them.
        Select Case overwrite
            Case 0
                radio0.Checked = True
                radio1.Checked = False
                radio2.Checked = False
            Case 1
                radio0.Checked = False
                radio1.Checked = True
                radio2.Checked = False
            Case 2
                radio0.Checked = False
                radio1.Checked = False
                radio2.Checked = True
        End Select
    End Sub
    Public Sub DisplayEngineVersion()
        ' When CheckEngine fails, both labels read "File not found" and no version lookup is
        ' tried.
        If Not CheckEngine(MainFolder) Then
            lblVer1.Text = "File not found"
            lblVer2.Text = "File not found"
            Exit Sub
        End If
        Try
            Dim versionInfo As System.Diagnostics.FileVersionInfo
            versionInfo = FileVersionInfo.GetVersionInfo(MainFolder & "\Midp2Exe.exe")
            lblVer1.Text = versionInfo.FileVersion
            versionInfo = FileVersionInfo.GetVersionInfo(MainFolder & "\MidpRuntimeDLL.dll")
            lblVer2.Text = versionInfo.FileVersion
        Catch ex As Exception
            lblVer1.Text = "Unidentified"
            lblVer2.Text = "Unidentified"
        End Try
    End Sub
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If radio0.Checked Then
            overwrite = 0
        ElseIf radio1.Checked Then
            overwrite = 1
        ElseIf radio2.Checked Then
            overwrite = 2
        Else
            ' With no radio checked, the choice falls back to 1.
            overwrite = 1
        End If

        ' Saving runs only on OK and after overwrite is set, so the stored config holds the new
        ' choice.
        SaveConfig()
        DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    ''' <summary>
    ''' Each radio click handler clears the other two, so only one of the three stays checked.
    ''' </summary>
    Private Sub radio0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles radio0.Click
        radio0.Checked = True
        radio1.Checked = False
        radio2.Checked = False
    End Sub
    Private Sub radio1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles radio1.Click
        radio0.Checked = False
        radio1.Checked = True
        radio2.Checked = False
    End Sub
    Private Sub radio2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles radio2.Click
        radio0.Checked = False
        radio1.Checked = False
        radio2.Checked = True
    End Sub

    Private Sub dlgSettings_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        DisplayOverwrite()
        DisplayEngineVersion()
    End Sub

    Private Sub btnUpdateEngine_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUpdateEngine.Click
        ' Cleared first so a true left over from an earlier update is not reported as success.
        EngineUpdated = False
        UpdateEngine()
        If EngineUpdated = True Then
            MsgBox("Engine updated successfully", MsgBoxStyle.Information, "Successfully")
        Else
            MsgBox("Engine failed to update", MsgBoxStyle.Exclamation, "Failed")
        End If
        ' Re-read so the labels reflect any engine files that the update replaced.
        DisplayEngineVersion()
    End Sub
End Class
