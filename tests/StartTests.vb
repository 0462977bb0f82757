Imports imagedownloader.My

Public Class StartTests

    <Fact>
    Public Sub FirstRunSetsUpTheTrialAndTheDownloadFolder()
        ' A clientnumber of 0 is what the test expects the first start to replace with a non-zero
        ' number, along with the trial dates and the download folder.
        MySettings.Default.clientnumber = 0
        MySettings.Default.Timeexpired = False
        Dim sessionBefore As Integer = MySettings.Default.session
        Dim warnings As Integer = 0
        ' The form is shown inside Ui.Answer so that a trial warning would be counted and closed
        ' rather than block; none is expected.
        Dim main As frmMain = MyProject.Forms.frmMain
        Using Ui.Answer(Of frmSharewarewarning)(Sub(f)
                                                         warnings += 1
                                                         f.Close()
                                                     End Sub)
            main.Show()
        End Using
        Try
            Dim settings As MySettings = MySettings.Default
            Assert.NotEqual(0, settings.clientnumber)
            Assert.Equal(settings.Evaluationstartdate.AddDays(30), settings.Evaluationenddate)
            Assert.Equal(sessionBefore + 1, settings.session)
            Dim folder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Image downloader")
            Assert.True(Directory.Exists(folder))
            ' Downloaddirectory is written with backslashes, which are replaced with slashes
            ' before comparing it with the path built by Path.Combine.
            Assert.Equal(folder, Path.GetFullPath(settings.Downloaddirectory.Replace("\", "/")))
            Assert.False(settings.Timeexpired)
            Assert.Equal(0, warnings)
            Assert.Equal(300, main.tstrtboxTopic.Bounds.Width)
        Finally
            main.Close()
        End Try
    End Sub

End Class
