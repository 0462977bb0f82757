''' <summary>
''' Helpers for driving the program's forms: a modal dialog blocks the test's thread, so a
''' timer on that thread answers it once it shows.
''' </summary>
Friend Module Dialogs

    ' Answers the next dialog of type T that shows; disposing the returned timer stops waiting.
    Friend Function Answer(Of T As Form)(ByVal reply As Action(Of T)) As IDisposable
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   Dim dialog As T = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                                   If dialog IsNot Nothing AndAlso dialog.Visible Then
                                       timer.Stop()
                                       reply(dialog)
                                   End If
                               End Sub
        timer.Start()
        Return timer
    End Function

    Friend Function Shown(Of T As Form)() As Boolean
        Return Application.OpenForms.OfType(Of T)().Any()
    End Function

End Module
