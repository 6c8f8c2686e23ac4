''' <summary>
''' Dialog that shows the application's assembly version on load, closes when OK is clicked, and
''' handles three link labels by starting a process whose file name is that label's own text.
''' </summary>
Public NotInheritable Class dlgAbout

    'User Clicks the OK button
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Me.Close()

    End Sub
    Private Sub dlgAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.lblVersion.Text = "Version: " & My.Application.Info.Version.ToString
    End Sub
    Private Sub linkAuthorHP_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkAuthorHP.LinkClicked
        Dim prscHyperlink As New Process
        ' The label's displayed text is the target, so editing that text changes what opens.
        prscHyperlink.StartInfo.FileName = linkAuthorHP.Text
        prscHyperlink.Start()
    End Sub
    Private Sub linkProjectHP_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkProjectHP.LinkClicked
        Dim prscHyperlink As New Process
        prscHyperlink.StartInfo.FileName = linkProjectHP.Text
        prscHyperlink.Start()
    End Sub
    Private Sub linkEngineHP_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkEngineHP.LinkClicked
        Dim prscHyperlink As New Process
        ' Same pattern as the other links: the visible text is what gets started.
        prscHyperlink.StartInfo.FileName = linkEngineHP.Text
        prscHyperlink.Start()
    End Sub

End Class
