Imports imagedownloader.My

''' <summary>
''' Helpers for driving the program's forms. A modal dialog blocks the test's thread, so a timer on
''' that thread answers it once it shows.
''' </summary>
Friend Module Ui

    ' Answers the next modal dialog of type T that shows; disposing the returned timer stops waiting.
    Friend Function Answer(Of T As Form)(ByVal reply As Action(Of T)) As IDisposable
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   Dim dialog As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Modal)
                                   If dialog IsNot Nothing AndAlso dialog.Visible Then
                                       timer.Stop()
                                       reply(dialog)
                                   End If
                               End Sub
        timer.Start()
        Return timer
    End Function

    ' Keeps the forms running until the condition holds, for at most 60 seconds.
    Friend Sub WaitUntil(ByVal condition As Func(Of Boolean))
        Dim watch As Stopwatch = Stopwatch.StartNew()
        While Not condition()
            If watch.Elapsed.TotalSeconds > 60 Then Throw New TimeoutException()
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    ' Makes a new empty folder under the temporary folder and returns its full path.
    Friend Function NewFolder() As String
        Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    End Function

    ' Shows a new main form inside the trial, so that its Load shows no warning.
    Friend Function StartMain() As frmMain
        MySettings.Default.Evaluationenddate = Date.Now.AddDays(10)
        Dim main As New frmMain
        main.Show()
        Return main
    End Function

End Module
