''' <summary>
''' Answers the modal dialogs that a click opens, from a timer that ticks inside their modal loop.
''' </summary>
Module Dialogs

    ''' <summary>
    ''' Runs the click; each dialog it opens is handed to answerDialog, or closed when that is Nothing.
    ''' </summary>
    ''' <returns>The titles of the dialogs, in the order they opened.</returns>
    Function Answer(ByVal click As Action, Optional ByVal answerDialog As Action(Of Form) = Nothing) As List(Of String)
        Dim seen As New List(Of Form)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                For Each dialog As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If dialog.Modal AndAlso Not seen.Contains(dialog) Then
                        seen.Add(dialog)
                        If answerDialog Is Nothing Then dialog.Close() Else answerDialog(dialog)
                    End If
                Next
            End Sub
        timer.Start()
        click()
        timer.Dispose()
        Return seen.Select(Function(dialog) dialog.Text).ToList()
    End Function

End Module
