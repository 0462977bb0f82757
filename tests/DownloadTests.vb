Imports imagedownloader.My

Public Class DownloadTests
    Implements IClassFixture(Of SearchServerFixture)

    Private ReadOnly search As SearchServerFixture

    Public Sub New(ByVal search As SearchServerFixture)
        Me.search = search
    End Sub

    ' 45 results are three pages, so page 3 shows whether each page asks for its own offset.
    <Fact>
    Public Sub DownloadSavesEveryPageWithItsOwnImagesAndLinks()
        Dim main As frmMain = Ui.StartMain()
        Try
            main.tstrtboxTopic.Text = "tulip"
            main.tstrbtnGo.PerformClick()
            Ui.WaitUntil(Function() main.lblTotaldownloads.Text = "File: 45/45")
            Assert.Equal("45", main.tboxtotalresults.Text)
            Assert.Equal("3", main.tboxTotalpages.Text)
            Dim folder As String = MySettings.Default.Downloaddirectory
            For i As Integer = 1 To 45
                Dim image As String = search.Images(i - 1)
                Dim saved As String = folder & "\tulip" & i.ToString("000") & Path.GetExtension(image).ToLower()
                Assert.Equal(File.ReadAllText(image), File.ReadAllText(saved))
            Next
            Assert.Equal(90, File.ReadAllLines(folder & "\$ - urllist.txt").Length)
        Finally
            main.Close()
        End Try
    End Sub

    <Fact>
    Public Sub TopicWithoutMatchesSaysSoAndEnablesDownloadAgain()
        Dim main As frmMain = Ui.StartMain()
        Try
            main.tstrtboxTopic.Text = "no such flower"
            main.tstrbtnGo.PerformClick()
            Assert.Equal("0 results found", main.lblTotaldownloads.Text)
            Assert.True(main.tstrbtnGo.Enabled)
            Assert.True(main.tstrddbtnSize.Enabled)
            Assert.True(main.tstrddbtnfiletype.Enabled)
            Assert.True(main.tstrddbtnColortype.Enabled)
        Finally
            main.Close()
        End Try
    End Sub

    <Fact>
    Public Sub MenusPutSizeFiletypeAndColoursIntoTheSearch()
        Dim main As frmMain = Ui.StartMain()
        Try
            main.tstrmnuLarge.PerformClick()
            main.tstrmnuPNG.PerformClick()
            main.tstrmnuGrayscale.PerformClick()
            main.tstrtboxTopic.Text = "tulip"
            main.tstrbtnGo.PerformClick()
            Ui.WaitUntil(Function() main.lblTotaldownloads.Text = "File: 11/11")
            Assert.Contains("&imgsz=xxlarge", main.tboxUrl.Text)
            Assert.Contains("&as_filetype=png", main.tboxUrl.Text)
            Assert.Contains("&imgc=gray", main.tboxUrl.Text)
            Assert.Equal("11", main.tboxtotalresults.Text)
        Finally
            main.Close()
        End Try
    End Sub

    <Fact>
    Public Sub OpenShowsTheDownloadFolderInTheExplorerStandIn()
        Dim log As String = Path.GetTempFileName()
        Environment.SetEnvironmentVariable("EXPLORER_LOG", log)
        Dim main As frmMain = Ui.StartMain()
        Try
            File.WriteAllText(MySettings.Default.Downloaddirectory & "\marker.txt", "")
            main.tstrbtnOpen.PerformClick()
            Ui.WaitUntil(Function() File.ReadAllText(log).Contains("marker.txt"))
        Finally
            main.Close()
        End Try
    End Sub

    <Fact>
    Public Sub StopEndsARunningDownload()
        Dim main As frmMain = Ui.StartMain()
        Dim folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        MySettings.Default.Downloaddirectory = folder
        AddHandler main.lblTotaldownloads.TextChanged, Sub()
                                                            If main.lblTotaldownloads.Text.StartsWith("File: ") Then main.tstrbtnStop.PerformClick()
                                                        End Sub
        Try
            main.tstrtboxTopic.Text = "tulip"
            main.tstrbtnGo.PerformClick()
            Assert.InRange(Directory.GetFiles(folder, "tulip*").Length, 1, 44)
            Assert.True(main.tstrbtnGo.Enabled)
            Assert.False(main.tstrbtnStop.Enabled)
        Finally
            main.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SetPutsTheNextDownloadIntoTheChosenFolder()
        Dim main As frmMain = Ui.StartMain()
        Dim folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        Try
            Using Ui.Answer(Of Form)(Sub(dialog)
                                         main.fbdlgDownloadfolder.SelectedPath = folder
                                         dialog.Controls.OfType(Of Button)().Single(Function(b) b.Text = "OK").PerformClick()
                                     End Sub)
                main.tstrbttnSet.PerformClick()
            End Using
            main.tstrtboxTopic.Text = "tulip"
            main.tstrbtnGo.PerformClick()
            Ui.WaitUntil(Function() main.lblTotaldownloads.Text = "File: 45/45")
            Assert.Equal(45, Directory.GetFiles(folder, "tulip*").Length)
            Assert.True(File.Exists(Path.Combine(folder, "$ - urllist.txt")))
            Using Ui.Answer(Of Form)(Sub(dialog)
                                         main.fbdlgDownloadfolder.SelectedPath = Path.GetTempPath()
                                         dialog.Controls.OfType(Of Button)().Single(Function(b) b.Text = "Cancel").PerformClick()
                                     End Sub)
                main.tstrbttnSet.PerformClick()
            End Using
            Assert.Equal(folder, MySettings.Default.Downloaddirectory)
        Finally
            main.Close()
        End Try
    End Sub

End Class
