Imports System.Net
Imports imagedownloader.My

''' <summary>
''' The fixture's search server is shared by the whole class and is reached through
''' WebRequest.DefaultWebProxy. Tests that swap in their own listener save that proxy and restore it
''' in Finally, so later tests still reach the fixture.
''' </summary>
Public Class DownloadTests
    Implements IClassFixture(Of SearchServerFixture)

    Private ReadOnly search As SearchServerFixture

    ''' <summary>
    ''' xUnit hands the same fixture instance to the constructor of every test in the class.
    ''' </summary>
    Public Sub New(ByVal search As SearchServerFixture)
        Me.search = search
    End Sub

    ' 45 results are three pages, so page 3 shows whether each page asks for its own offset.
    <Fact>
    Public Sub DownloadSavesEveryPageWithItsOwnImagesAndLinks()
        ' The 45 tulip images at the server's 20 per page make pages of 20, 20 and 5, so
        ' tboxTotalpages should read 3.
        Dim main As frmMain = Ui.StartMain()
        Try
            main.tstrtboxTopic.Text = "tulip"
            main.tstrbtnGo.PerformClick()
            ' WaitUntil keeps the forms' messages flowing while the download runs. "File: 45/45"
            ' marks the last file saved.
            Ui.WaitUntil(Function() main.lblTotaldownloads.Text = "File: 45/45")
            Assert.Equal("45", main.tboxtotalresults.Text)
            Assert.Equal("3", main.tboxTotalpages.Text)
            Dim folder As String = MySettings.Default.Downloaddirectory
            ' Saved names count from 001 in result order. The server sorts names ordinally, and
            ' "tulip 01" to "tulip 45" sort in the same order as Images, so image i pairs with
            ' file tulip i. The extension is lowercased: "tulip 02.PNG" becomes tulip002.png.
            For i As Integer = 1 To 45
                Dim image As String = search.Images(i - 1)
                Dim saved As String = folder & "\tulip" & i.ToString("000") & Path.GetExtension(image).ToLower()
                ' Every image file holds its own name as text, so equal texts prove that each file
                ' was saved from the right image.
                Assert.Equal(File.ReadAllText(image), File.ReadAllText(saved))
            Next
            ' 90 lines for 45 results is two lines per result.
            Assert.Equal(90, File.ReadAllLines(folder & "\$ - urllist.txt").Length)
        Finally
            main.Close()
        End Try
    End Sub

    <Fact>
    Public Sub TopicWithoutMatchesSaysSoAndEnablesDownloadAgain()
        Dim main As frmMain = Ui.StartMain()
        Try
            ' No file name contains this phrase, so the server answers its no-match page, which
            ' has no maxLimit span.
            main.tstrtboxTopic.Text = "no such flower"
            main.tstrbtnGo.PerformClick()
            ' The label is checked right after the click, without waiting, so the click must
            ' return with the empty search already over.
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
            ' Of the three choices the server filters only by as_filetype; imgsz and imgc just
            ' have to appear in the URL.
            main.tstrmnuLarge.PerformClick()
            main.tstrmnuPNG.PerformClick()
            main.tstrmnuGrayscale.PerformClick()
            main.tstrtboxTopic.Text = "tulip"
            main.tstrbtnGo.PerformClick()
            ' Only images with i Mod 4 = 1 get .PNG, that is 2, 6 … 42, which makes 11. IsFiletype
            ' compares in lower case, so "png" matches them.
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
        ' The variable is set before the main form starts. The test passes once the log mentions
        ' marker.txt, a file it puts in the download folder.
        Environment.SetEnvironmentVariable("EXPLORER_LOG", log)
        Dim main As frmMain = Ui.StartMain()
        Try
            File.WriteAllText(MySettings.Default.Downloaddirectory & "\marker.txt", "")
            main.tstrbtnOpen.PerformClick()
            ' The log is polled, since it may only fill after the click has returned.
            Ui.WaitUntil(Function() File.ReadAllText(log).Contains("marker.txt"))
        Finally
            main.Close()
        End Try
    End Sub

    <Fact>
    Public Sub StopEndsARunningDownload()
        Dim main As frmMain = Ui.StartMain()
        ' A fresh folder keeps files from earlier downloads out of the count below.
        Dim folder As String = Ui.NewFolder()
        MySettings.Default.Downloaddirectory = folder
        ' The handler presses Stop from inside the download, as soon as the label first shows a
        ' "File: " progress text.
        AddHandler main.lblTotaldownloads.TextChanged, Sub()
                                                            If main.lblTotaldownloads.Text.StartsWith("File: ") Then main.tstrbtnStop.PerformClick()
                                                        End Sub
        Try
            main.tstrtboxTopic.Text = "tulip"
            main.tstrbtnGo.PerformClick()
            ' With no wait after Go, the click returns once the download has stopped. Between 1
            ' and 44 files means that some images, but not all 45, were saved.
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
        Dim folder As String = Ui.NewFolder()
        Try
            ' The folder dialog is answered by setting SelectedPath on the dialog component and
            ' pressing the modal form's button whose text is OK.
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
            ' This time a different path is set but Cancel is pressed, so Downloaddirectory must
            ' still hold the folder chosen first.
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

    <Fact>
    Public Sub APageThatFailsToLoadEndsTheSearchWithAMessage()
        ' The fixture's proxy is saved so that Finally can give it back to the other tests.
        Dim proxy As IWebProxy = WebRequest.DefaultWebProxy
        Dim main As frmMain = Ui.StartMain()
        Dim messages As Integer = 0
        Dim answer As Action(Of Form) = Sub(box)
                                            messages += 1
                                            box.Close()
                                        End Sub
        Try
            ' Nothing answers, as when the network is down.
            WebRequest.DefaultWebProxy = New WebProxy("http://localhost:" & SearchServerFixture.FreePort())
            main.tstrtboxTopic.Text = "lily"
            ' The same Action answers both phases, so messages keeps counting across them.
            Using Ui.Answer(answer)
                main.tstrbtnGo.PerformClick()
            End Using
            Assert.Equal(1, messages)
            Assert.True(main.tstrbtnGo.Enabled)
            Assert.False(main.tstrbtnStop.Enabled)
            ' 25 results, and the second page is not found.
            Dim port As Integer = SearchServerFixture.FreePort()
            ' The page function returns Nothing for any URL without start=0, so every later page's
            ' request gets a 404.
            Using ServePages(port, Function(url) If(url.Contains("start=0"), "<span id=""maxLimit"">25</span>" & Entries(port, 20), Nothing))
                Using Ui.Answer(answer)
                    main.tstrbtnGo.PerformClick()
                End Using
                ' The first page's 20 images still download before the failure ends the search, so
                ' progress stops at 20 of 25.
                Ui.WaitUntil(Function() main.lblTotaldownloads.Text = "File: 20/25")
            End Using
            Assert.Equal(2, messages)
            Assert.True(main.tstrbtnGo.Enabled)
        Finally
            WebRequest.DefaultWebProxy = proxy
            main.Close()
        End Try
    End Sub

    <Fact>
    Public Sub PagesAreReadOnlyAsFarAsTheirCountAndLinksGo()
        Dim proxy As IWebProxy = WebRequest.DefaultWebProxy
        Dim main As frmMain = Ui.StartMain()
        Dim folder As String = Ui.NewFolder()
        MySettings.Default.Downloaddirectory = folder
        Try
            ' The count says 25, and the two pages link 18 and 2 images.
            Dim port As Integer = SearchServerFixture.FreePort()
            Using ServePages(port, Function(url) "<span id=""maxLimit"">25</span>" & Entries(port, If(url.Contains("start=0"), 18, 2)))
                main.tstrtboxTopic.Text = "daisy"
                main.tstrbtnGo.PerformClick()
                ' The list is read before any wait, so it is complete when Go returns. 40 lines is
                ' two per link for 18 + 2 links, which follows the links found, not the count of
                ' 25.
                Assert.Equal(40, File.ReadAllLines(Path.Combine(folder, "$ - urllist.txt")).Length)
                Ui.WaitUntil(Function() main.lblTotaldownloads.Text = "File: 20/25")
                ' Numbering on the second page starts at 21, after a full page of 20 rather than
                ' after the 18 files saved. So its 2.jpg becomes daisy022.jpg, holding the path
                ' that ServePages echoes.
                Assert.Equal("/files/2.jpg", File.ReadAllText(Path.Combine(folder, "daisy022.jpg")))
            End Using
            ' A page with no maxLimit span is expected to count as no results, like the no-match
            ' page. The first listener has been closed by its Using.
            Using ServePages(SearchServerFixture.FreePort(), Function(url) "<html><body>Something went wrong.</body></html>")
                main.tstrbtnGo.PerformClick()
                Assert.Equal("0 results found", main.lblTotaldownloads.Text)
                Assert.True(main.tstrbtnGo.Enabled)
            End Using
        Finally
            WebRequest.DefaultWebProxy = proxy
            main.Close()
        End Try
    End Sub

    ' Makes a server at port the proxy of the program's requests. It answers each with page(its
    ' address), or with 404 where that is Nothing, and an image link with the link's own path.
    Private Shared Function ServePages(ByVal port As Integer, ByVal page As Func(Of String, String)) As HttpListener
        ' The wildcard prefix takes requests for any host, since the program sends its full URLs
        ' to this listener as its proxy.
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://*:" & port & "/")
        listener.Start()
        WebRequest.DefaultWebProxy = New WebProxy("http://localhost:" & port)
        ' The loop runs on a pool thread because GetContext blocks while the test's thread keeps
        ' the forms running.
        Threading.Tasks.Task.Run(Sub()
                                     Do
                                         Dim context As HttpListenerContext = listener.GetContext()
                                         Dim requested As String = context.Request.Url.AbsolutePath
                                         ' An image request gets its own path as its body, for
                                         ' example /files/2.jpg.
                                         Dim body As String = If(requested.StartsWith("/files/"), requested, page(context.Request.Url.ToString()))
                                         If body Is Nothing Then
                                             context.Response.StatusCode = 404
                                         Else
                                             Dim bytes As Byte() = Text.Encoding.UTF8.GetBytes(body)
                                             context.Response.OutputStream.Write(bytes, 0, bytes.Length)
                                         End If
                                         ' Closing the response sends it; the program's request
                                         ' waits until then.
                                         context.Response.Close()
                                     Loop
                                 End Sub)
        Return listener
    End Function

    ' The entries of a results page that link the images 1 to count on the server at port.
    Private Shared Function Entries(ByVal port As Integer, ByVal count As Integer) As String
        ' Each entry is an anchor in the escaped form that SearchServer's ResultPage writes,
        ' linking /files/i.jpg and /page i. A count of 0 gives an empty string.
        Return String.Concat(Enumerable.Range(1, count).Select(Function(i) String.Format("<a href=""/imgres?imgurl\x3dhttp://localhost:{0}/files/{1}.jpg\x26imgrefurl\x3dhttp://localhost:{0}/page{1}\x26usg\x3d__"">", port, i)))
    End Function

End Class
