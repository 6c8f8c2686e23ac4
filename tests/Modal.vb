' Answers the modal windows (dialogs and message boxes) that an action opens, as a user would.
Module Modal
    ' Runs the action; each modal window it opens is shown to look (if given), its title is
    ' recorded, and its button with the text prefer (else "OK") is clicked, else it is closed.
    Function Answer(ByVal action As Action, Optional ByVal prefer As String = "OK", Optional ByVal look As Action(Of Form) = Nothing) As List(Of String)
        Dim titles As New List(Of String)
        Dim handled As New HashSet(Of Form)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       If Not f.Modal OrElse Not f.Visible OrElse Not handled.Add(f) Then Continue For
                                       titles.Add(f.Text)
                                       ' Answered after this Tick, so that the timer ticks in a modal window look opens
                                       f.BeginInvoke(Sub()
                                                         If look IsNot Nothing Then look(f)
                                                         Dim buttons = AllControls(f).OfType(Of Button)()
                                                         Dim b = If(buttons.FirstOrDefault(Function(x) x.Text.Replace("&", "") = prefer), buttons.FirstOrDefault(Function(x) x.Text.Replace("&", "") = "OK"))
                                                         If b IsNot Nothing Then b.PerformClick() Else f.Close()
                                                     End Sub)
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return titles
    End Function

    Function AllControls(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(AllControls(x)))
    End Function
End Module
