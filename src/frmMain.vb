' Runs a search-and-download window. A typed topic and the chosen size, color and file-type
' options become an image-search query, and each result page is saved to the user's application
' data folder and scanned for image links and source-page links. Each image is fetched by its own
' WebClient into the download folder, under a name built from the topic and a running number, and
' both of its links are appended to a list file there. The Go handler drives the whole run on the
' UI thread and pumps Application.DoEvents while it waits, so Stop and closing the form act only
' by setting stopdownload, which is checked before each new download starts. Image completions go
' to updatefiles, which counts finished attempts against the capped total and updates the
' remaining-time estimate.
Imports System.Net
Imports System.IO
Imports System.ComponentModel
Public Class frmMain

    ''' <summary>
    ''' Counts finished download attempts in the current search. Go sets it to zero at the start,
    ''' and updatefiles adds one for each attempt.
    ''' </summary>
    Private Filecounter As Integer = 0
    Private totalpages As Integer
    ''' <summary>
    ''' The number of images a search aims for: the reported result count, capped at 900 by Go.
    ''' updatefiles measures progress against it.
    ''' </summary>
    Private totalimagestodownload As Integer = 0
    ''' <summary>
    ''' Set by Stop and by closing the form, and cleared by Go when a search starts. Go checks it
    ''' before each page and image download, so downloads already running are left to finish.
    ''' </summary>
    Private stopdownload As Boolean
    ''' <summary>
    ''' Counts image downloads started and is never reset, so it carries across searches. Go waits
    ''' on the current image only when this count is even, which is after every second start.
    ''' </summary>
    Private responsecounter As Integer = 0
    ''' <summary>
    ''' Times the whole search from the Go click. updatefiles divides the finished attempts by its
    ''' elapsed seconds to get a rate.
    ''' </summary>
    Private filestopwatch As New Stopwatch
    ''' <summary>
    ''' Result pages are saved here as downloadfileN.html, where N is the page number, so each
    ''' search overwrites the pages of the search before it.
    ''' </summary>
    Public tempfolder As String = FileIO.SpecialDirectories.CurrentUserApplicationData
    Public htmlurl As String
    Private Htmlendindex As Integer
    Public totalresults As Integer
    Private last As Integer = 1
    ''' <summary>
    ''' The extension of the current image on pages after the first. The first page uses a local
    ''' variable for this instead.
    ''' </summary>
    Public extension As String
    
    ''' <summary>
    ''' Setting the flag makes a Go run that is still spinning in DoEvents return before it starts
    ''' its next download.
    ''' </summary>
    Private Sub frmMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        stopdownload = True

    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        My.Settings.fullversion = False


        ' A client number of zero marks the first start. In that case the 30-day evaluation window
        ' begins now and a client number is drawn.
        If My.Settings.clientnumber = 0 Then
            My.Settings.sessionstart = Date.Now

            My.Settings.Evaluationstartdate = Date.Now

            My.Settings.Evaluationenddate = DateAdd(DateInterval.Day, 30, My.Settings.Evaluationstartdate)
            ' Random.Next excludes its upper bound, so the number lies from 0 to 9,999,999.
            My.Settings.clientnumber = RandomNumber(0, 10000000)
            
        End If


        My.Settings.sessionstart = Date.Now
        ' Hours from now until the end date. The window is 30 × 24 = 720 hours, so a value above
        ' 720 means the clock reads earlier than the start date, and zero or less means the window
        ' has passed. Either case marks the time as expired and shows the warning dialog.
        Dim hoursleft As Integer = CInt(DateDiff(DateInterval.Hour, Date.Now, My.Settings.Evaluationenddate))
        If hoursleft <= 0 Or hoursleft > 720 Then
            My.Settings.Timeexpired = True
            Dim Form2 As New frmSharewarewarning
            Form2.ShowDialog()
        End If
        If My.Settings.fullversion = True And My.Settings.registered = False Then
            Dim Form2 As New frmRegister

            Form2.ShowDialog()
        End If


        Dim DirectoryInfo As New DirectoryInfo(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Image downloader")

        ' If the folder can't be created, the error is shown and loading goes on.
        Try
            If Not DirectoryInfo.Exists Then
                DirectoryInfo.Create()
            End If
        Catch ex As Exception
            MsgBox(String.Format("The process failed: {0}", ex.ToString))
        End Try

        ' Every start points the download folder back to this folder, so a folder picked with Set
        ' lasts only until the next start.
        My.Settings.Downloaddirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Image downloader"
        ' Mono's tool strip sizes the box by its text, so the inner box keeps the designed width.
        tstrtboxTopic.TextBox.MinimumSize = New Size(300, 0)
        tstrtboxTopic.Focus()
        ' Counts starts of the program.
        My.Settings.session = My.Settings.session + 1

    End Sub
    ''' <summary>
    ''' Maps the platform and the major and minor version numbers of the running system to a short
    ''' name. Exit Select leaves only the innermost Select, and an exception while reading the
    ''' version gives "error".
    ''' </summary>
    Public Function GetOSVersion() As String

        Dim OSVersion As String

        Try
            Select Case System.Environment.OSVersion.Platform
                Case PlatformID.Win32S
                    OSVersion = "Win 3.1"
                    Exit Select

                Case PlatformID.Win32Windows
                    Select Case System.Environment.OSVersion.Version.Minor
                        Case 0
                            OSVersion = "Win95"
                            Exit Select
                        Case 10
                            OSVersion = "Win98"
                            Exit Select
                        Case 90
                            OSVersion = "WinME"
                            Exit Select
                        Case Else
                            OSVersion = "Unknown"
                            Exit Select
                    End Select

                Case PlatformID.Win32NT

                    ' Under NT the major number decides the name. Only major 5 also looks at the
                    ' minor number, so 5.1 gives "WinXP", while major 6 gives the same name for
                    ' any minor number.
                    Select Case System.Environment.OSVersion.Version.Major
                        Case 3
                            OSVersion = "NT 3.51"
                            Exit Select
                        Case 4
                            OSVersion = "NT 4.0"
                            Exit Select

                        Case 5
                            Select Case System.Environment.OSVersion.Version.Minor
                                Case 0
                                    OSVersion = "Win2000"
                                    Exit Select
                                Case 1
                                    OSVersion = "WinXP"
                                    Exit Select
                                Case 2
                                    OSVersion = "Win2003"
                                    Exit Select
                            End Select
                        Case 6
                            OSVersion = "Vista/Win2008Server"
                            Exit Select

                        Case Else
                            OSVersion = "Unknown"
                            Exit Select

                    End Select
            End Select

        Catch ex As Exception
            OSVersion = "error"
        End Try

        Return OSVersion

    End Function
        ''' <summary>
        ''' A new Random is made on each call, and Next returns a value from min up to max - 1.
        ''' </summary>
        Private Function RandomNumber( _
    ByVal min As Integer, _
    ByVal max As Integer _
    ) As Integer
        Dim Generator As System.Random = New System.Random()

        Return Generator.Next(min, max)
    End Function

    ''' <summary>
    ''' Runs a whole search on the UI thread. It builds the query, fetches and reads the first
    ''' result page and starts downloads for its images, then repeats this for pages 2 to totalpages
    ''' and finally re-enables the controls. Every wait is a loop on Application.DoEvents, which
    ''' keeps the window and the Stop button responsive during the run.
    ''' </summary>
    Private Sub tstrbtnGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstrbtnGo.Click
        ' A Text of "" compares equal to Nothing in VB, so an empty topic ends here, before
        ' anything is disabled.
        If tstrtboxTopic.Text = Nothing Then Return

        ' The option buttons and Set stay disabled while the search runs, so the texts Go reads
        ' and the download folder can't change in the middle of it.
        tstrddbtnSize.Enabled = False
        tstrddbtnfiletype.Enabled = False
        tstrddbtnColortype.Enabled = False
        tstrbttnSet.Enabled = False
        lblSpeed.Visible = False
        filestopwatch.Reset()
        filestopwatch.Start()
        stopdownload = False
        Filecounter = 0
        tstrbtnStop.Enabled = True
        tstrbtnGo.Enabled = False
        lblTotaldownloads.Visible = False
        lblTotals.Visible = False
        Dim completeurl As Uri

        Dim spantext As Integer
        Dim imgurl, htmlpage As String


        Dim imageindex, firsthtmlendindex As Integer
        Dim position1 As Integer
        Dim position2 As Integer
        Dim i As Integer
        Dim K As Integer
        Dim fileextension As String
        Dim imagesonpage As Integer
        ' The topic is form-encoded for the query string: spaces become "+", and "&", "#", "%" and
        ' the like are escaped.
        Dim topic As String = WebUtility.UrlEncode(tstrtboxTopic.Text)

        ' Each option adds its parameter by building a new Uri from the old text. The Case strings
        ' must match the menu item texts that the option buttons copy; any other text adds
        ' nothing.
        completeurl = New Uri("http://images.google.com/images?")


        Select Case tstrddbtnColortype.Text
            Case "Any colors"

            Case "Black and white"

                completeurl = New Uri(completeurl.ToString & "&imgc=mono")
            Case "Grayscale"
                completeurl = New Uri(completeurl.ToString & "&imgc=gray")
            Case "Full Color"
                completeurl = New Uri(completeurl.ToString & "&imgc=color")
        End Select
        Select Case tstrddbtnSize.Text
            Case "Any size"

            Case "Small"
                completeurl = New Uri(completeurl.ToString & "&imgsz=icon")
            Case "Medium"
                completeurl = New Uri(completeurl.ToString & "&imgsz=small%7Cmedium%7Clarge%7Cxlarge")
            Case "Large"
                completeurl = New Uri(completeurl.ToString & "&imgsz=xxlarge")
            Case "Huge"
                completeurl = New Uri(completeurl.ToString & "&imgsz=huge")
        End Select
        completeurl = New Uri(completeurl.ToString & "&as_sitesearch=&as_st=y&hl=en&safe=off&as_epq=" & topic)
        Select Case tstrddbtnfiletype.Text
            Case "Any filetype"

            Case "JPG"
                completeurl = New Uri(completeurl.ToString & "&as_filetype=jpg")
            Case "GIF"
                completeurl = New Uri(completeurl.ToString & "&as_filetype=gif")
            Case "PNG"
                completeurl = New Uri(completeurl.ToString & "&as_filetype=png")
            Case "BMP"
                completeurl = New Uri(completeurl.ToString & "&as_filetype=bmp")
        End Select
        ' The later page loop removes exactly this "&start=0" text and appends its own offset
        ' instead.
        completeurl = New Uri(completeurl.ToString & "&start=0" & "&sa=N&gbv=2&filter=0")


        ' The finished query is shown in the URL box and also copied to the clipboard.
        tboxUrl.Text = completeurl.ToString
        My.Computer.Clipboard.SetText(tboxUrl.Text)

        Dim firstfile As String = tempfolder & "\downloadfile1.html"
        Dim urllist As String
        Dim str As String = Nothing

        Try
            Dim webClient As New System.Net.WebClient
            ' The page has loaded, or has failed with its Error, once DownloadFileCompleted has run.
            Dim pageresult As AsyncCompletedEventArgs = Nothing
            ' The lambda stores the completion arguments, and the wait loop below polls them.
            ' Because the variable is local, each search waits on its own result.
            AddHandler webClient.DownloadFileCompleted, Sub(s, args) pageresult = args
            If stopdownload = True Then Exit Sub

            webClient.DownloadFileAsync(completeurl, firstfile)

            ' DoEvents processes window messages, including the completion event, until the page
            ' has arrived. A Stop click during this wait sets the flag but does not end the wait.
            While pageresult Is Nothing
                Application.DoEvents()
            End While
            If pageresult.Error IsNot Nothing Then Throw pageresult.Error
        
        Catch ex As Exception
            ' Without its first page the search has nothing to read, so it ends here as on Stop.
            MsgBox(String.Format("The search failed: {0}", ex.Message))
            ' Calling the Stop handler sets stopdownload and re-enables the controls.
            tstrbtnStop_Click(sender, e)
            Exit Sub
        End Try

        str = File.ReadAllText(firstfile)


        ' A page without the count marker has no results to read either.
        If str.Contains("did not match any documents") Or Not str.Contains("maxLimit") Then


            lblTotaldownloads.Text = "0 results found"
            lblTotaldownloads.Visible = True
            tstrbtnGo.Enabled = True
            tstrbtnStop.Enabled = False
            tstrbttnSet.Enabled = True
            tstrddbtnSize.Enabled = True
            tstrddbtnfiletype.Enabled = True
            tstrddbtnColortype.Enabled = True
            Exit Sub
        End If

        ' The count sits between the marker maxLimit and the next "span".
        firsthtmlendindex = str.IndexOf("maxLimit", 0, str.Length)
        spantext = str.IndexOf("span", firsthtmlendindex)

        ' The number starts ten characters after the start of the marker: past the eight letters
        ' of "maxLimit" and two more. The substring ends two characters into "span", but Val reads
        ' only the leading number and stops at the first character it can't use. Commas are
        ' removed first because Val would stop at them, so "1,234" gives 1234.
        totalresults = Val(str.Substring(firsthtmlendindex + 10, spantext - firsthtmlendindex - 8).Replace(",", ""))

        tboxtotalresults.Text = totalresults

        ' Results are capped at 900, which take 900 \ 20 + 1 = 46 pages. Below the cap there are 20
        ' results per page plus one extra page, e.g. 45 results give 45 \ 20 + 1 = 3 pages and 40
        ' results also give 3.
        If totalresults >= 900 Then
            totalpages = 46
        Else
            totalpages = totalresults \ 20 + 1
        End If


        tboxTotalpages.Text = totalpages

        ' The same 900 cap used for the page count limits how many images the search aims for.
        If totalresults >= 900 Then
            totalimagestodownload = 900
        Else
            totalimagestodownload = totalresults
        End If
       


        lblTotaldownloads.Visible = True
        lblTotaldownloads.Text = "Files: " & Filecounter.ToString & "/" & totalimagestodownload
        lblSpeed.Visible = True

        ' A single page means fewer than 20 results, so Mod 20 leaves the count itself; for
        ' example, 13 results give 13.
        If totalpages = 1 Then
            imagesonpage = totalresults Mod 20
        Else : imagesonpage = 20
        End If

        tboximagespageone.Text = imagesonpage

        position2 = 0
        filestopwatch.Start()
        ' The link list is the file "$ - urllist.txt" in the download folder. It is deleted at the
        ' start of each search so that it holds only this search's links. If the delete fails, the
        ' error is ignored and new lines are appended to the old ones.
        urllist = My.Settings.Downloaddirectory & "\" & "$" & " - " & "urllist.txt"
        If File.Exists(urllist) Then
            Try
                File.Delete(urllist)
            Catch ex As Exception

            End Try

        End If

        For i = 1 To imagesonpage
            ' The image link starts just after the 18-character marker searched for here and ends
            ' where the imgrefurl marker begins. The search for that second marker starts 18
            ' characters past the start of the link.
            imageindex = str.IndexOf("/imgres?imgurl\x3d", position2)
            ' A page with fewer entries than the count has no more links to read.
            If imageindex = -1 Then Exit For
            position1 = imageindex + 18
            'imgrefurl
            firsthtmlendindex = str.IndexOf("\x26imgrefurl\x3d", position1 + 18)
            position2 = firsthtmlendindex + 1
            imgurl = str.Substring(position1, firsthtmlendindex - position1)
            Htmlendindex = str.IndexOf("\x26usg\x3d", firsthtmlendindex + 1)

            ' The source-page link runs from the end of the 17-character imgrefurl marker to the
            ' usg marker.
            htmlurl = str.Substring(firsthtmlendindex + 17, Htmlendindex - firsthtmlendindex - 17)
            position2 = Htmlendindex + 1
            ' The extension is the last four characters of the link, lowercased. "jpeg" becomes
            ' ".jpg", and anything other than .jpg, .bmp, .png or .gif is saved as .jpg.
            fileextension = imgurl.Substring(imgurl.Length - 4).ToLower
            ' For example, "photo.JPEG" ends in "jpeg" and is saved as .jpg, and a link ending in
            ' "webp" is saved as .jpg as well.
            If fileextension = "jpeg" Then
                fileextension = ".jpg"
            End If
            If fileextension <> ".jpg" And fileextension <> ".bmp" And fileextension <> ".png" And fileextension <> ".gif" Then
                fileextension = ".jpg"
            End If

            Dim fullpath As String = Nothing

            Try
                ' The file name is the topic text, with "_" for each character that no file name
                ' may hold, followed by a three-digit running number, e.g. image 7 becomes
                ' "topic007.jpg".
                fullpath = My.Settings.Downloaddirectory & "\" & String.Join("_", tstrtboxTopic.Text.Split(Path.GetInvalidFileNameChars())) & i.ToString("000") & fileextension.ToLower
            Catch ex As Exception

            End Try


            Try
                Dim imageclient As New System.Net.WebClient

                ' The handler is attached before the download starts, so its completion reaches
                ' updatefiles.
                AddHandler imageclient.DownloadFileCompleted, AddressOf updatefiles


                ' Each image appends two lines, one for each link, prefixed with the topic and the
                ' number. If the image link fails to parse as a Uri, the exception is swallowed
                ' and the second line is skipped.
                Dim sw As StreamWriter = File.AppendText(urllist)

                Try
                    sw.WriteLine(tstrtboxTopic.Text & i.ToString("000") & fileextension.ToLower() & " Image LINK:    " & New Uri(imgurl).ToString())
                    sw.WriteLine(tstrtboxTopic.Text & i.ToString("000") & fileextension.ToLower() & " Web page LINK: " & New Uri(htmlurl).ToString())

                Catch ex As Exception

                End Try
                sw.Close()
                ' The flag is checked only after the list lines are written, so an image stopped
                ' here still appears in the list file.
                If stopdownload = True Then Exit Sub


                imageclient.DownloadFileAsync(New Uri(imgurl), fullpath)

                responsecounter = responsecounter + 1
                ' On every second start the loop waits until this image alone has finished.
                ' Downloads started in between may still be running.
                If responsecounter Mod 2 = 0 Then
                    While imageclient.IsBusy
                        tstrMain.Select()

                        Application.DoEvents()
                        
                    End While
                End If

            Catch ex As Exception
                ' A download that can't start is a finished attempt too, so the count still
                ' reaches the total.
                updatefiles(sender, Nothing)
            End Try
            ' Searching resumes just past the imgrefurl marker, and the next entry's image marker
            ' still lies after this entry's links.
            position2 = firsthtmlendindex + 1

        Next i

        ' With "&start=0" removed, each later page can append its own offset.
        completeurl = New Uri(completeurl.ToString.Replace("&start=0", ""))

        For K = 2 To totalpages

            ' Page K starts at result K × 20 - 20; for example, page 3 asks for start=40.
            Dim pageurl As New Uri(completeurl.ToString & "&start=" & (K * 20 - 20).ToString)


            htmlpage = tempfolder & "\downloadfile" & K.ToString & ".html"

            Dim webClient As New System.Net.WebClient
            Dim pageresult As AsyncCompletedEventArgs = Nothing
            AddHandler webClient.DownloadFileCompleted, Sub(s, args) pageresult = args
            If stopdownload = True Then Exit Sub

            webClient.DownloadFileAsync(pageurl, htmlpage)

            While pageresult Is Nothing
                Application.DoEvents()
            End While
            ' A page that fails to load ends the search; the images of the pages before it stay.
            If pageresult.Error IsNot Nothing Then
                MsgBox(String.Format("The search failed: {0}", pageresult.Error.Message))
                Exit For
            End If

            str = File.ReadAllText(htmlpage)


            If K < totalpages Then
                imagesonpage = 20
            ElseIf K = totalpages Then
                ' The last page takes the remainder of the capped count, e.g. 45 results put 5
                ' images on page 3. When that count is an exact multiple of 20, this gives 0 and the
                ' loop for that page does nothing.
                imagesonpage = totalimagestodownload Mod 20
            End If
            ' Each new page is scanned from its beginning.
            position2 = 0

            For i = 1 To imagesonpage

                imageindex = str.IndexOf("/imgres?imgurl\x3d", position2)
                If imageindex = -1 Then Exit For
                position1 = imageindex + 18
                'imgrefurl
                firsthtmlendindex = str.IndexOf("\x26imgrefurl\x3d", position1 + 18)
                position2 = firsthtmlendindex + 1
                imgurl = str.Substring(position1, firsthtmlendindex - position1)
                Htmlendindex = str.IndexOf("\x26usg\x3d", firsthtmlendindex + 1)

                htmlurl = str.Substring(firsthtmlendindex + 17, Htmlendindex - firsthtmlendindex - 17)
                position2 = Htmlendindex + 1
                extension = imgurl.Substring(imgurl.Length - 4).ToLower
                If extension = "jpeg" Then
                    extension = ".jpg"
                End If
                If extension <> ".jpg" And extension <> ".bmp" And extension <> ".png" And extension <> ".gif" Then
                    extension = ".jpg"
                End If

                Dim fullpath As String = Nothing

                Try
                    ' Images are numbered across pages; for example, image 5 on page 3 is number 3
                    ' × 20 - 20 + 5 = 45, saved as "…045".
                    fullpath = My.Settings.Downloaddirectory & "\" & String.Join("_", tstrtboxTopic.Text.Split(Path.GetInvalidFileNameChars())) & (K * 20 - 20 + i).ToString("000") & extension.ToLower
                Catch ex As Exception

                End Try


                Try
                    Dim imageclient As New System.Net.WebClient


                    Dim sw As StreamWriter = File.AppendText(urllist)

                    Try
                        sw.WriteLine(tstrtboxTopic.Text & (K * 20 - 20 + i).ToString("000") & extension.ToLower() & " Image LINK:    " & New Uri(imgurl).ToString())
                        sw.WriteLine(tstrtboxTopic.Text & (K * 20 - 20 + i).ToString("000") & extension.ToLower() & " Web page LINK: " & New Uri(htmlurl).ToString())

                    Catch ex As Exception

                    End Try
                    sw.Close()

                    If stopdownload = True Then Exit Sub

                    imageclient.DownloadFileAsync(New Uri(imgurl), fullpath)
                    AddHandler imageclient.DownloadFileCompleted, AddressOf updatefiles

                    responsecounter = responsecounter + 1
                    ' This stopwatch starts after the download has been launched, and its limit is
                    ' checked only while the loop below waits. The limit depends on the chosen
                    ' size, for example 60 seconds for "Small" and 180 seconds for "Huge". After
                    ' CancelAsync the wait ends once the client is no longer busy.
                    Dim downfilestopwatch As New Stopwatch
                    downfilestopwatch.Reset()
                    downfilestopwatch.Start()
                    If responsecounter Mod 2 = 0 Then
                        While imageclient.IsBusy

                            Select Case tstrddbtnSize.Text
                                Case "Any size"
                                    If downfilestopwatch.Elapsed.TotalSeconds > 90 Then imageclient.CancelAsync()
                                Case "Small"

                                    If downfilestopwatch.Elapsed.TotalSeconds > 60 Then imageclient.CancelAsync()

                                Case "Medium"

                                    If downfilestopwatch.Elapsed.TotalSeconds > 90 Then imageclient.CancelAsync()
                                Case "Large"
                                    If downfilestopwatch.Elapsed.TotalSeconds > 120 Then imageclient.CancelAsync()
                                Case "Huge"
                                    If downfilestopwatch.Elapsed.TotalSeconds > 180 Then imageclient.CancelAsync()
                            End Select


                            Application.DoEvents()
                        End While
                    End If
                    downfilestopwatch.Stop()
                Catch ex As Exception
                    updatefiles(sender, Nothing)
                End Try
                position2 = firsthtmlendindex + 1

            Next i
        Next K
        ' Reached only when the page loops run out. The early exits on Stop leave the restoring of
        ' the controls to the Stop handler.
        tstrbtnStop.Enabled = False
        tstrbtnGo.Enabled = True
        tstrddbtnSize.Enabled = True
        tstrddbtnfiletype.Enabled = True
        tstrddbtnColortype.Enabled = True
        tstrbttnSet.Enabled = True
        ' Removing the handler before adding it keeps exactly one handler attached, however many
        ' searches run, since removing a handler that isn't attached does nothing.
        RemoveHandler tstrMain.MouseHover, AddressOf tstrMain_MouseHover
        AddHandler tstrMain.MouseHover, AddressOf tstrMain_MouseHover
    End Sub
    Private Sub tstrMain_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs)
        tstrMain.Select()

    End Sub
    ''' <summary>
    ''' This runs once for every finished download, whether it succeeded, failed, was cancelled or
    ''' could not start. Filecounter therefore counts finished attempts, not saved files.
    ''' </summary>
    Private Sub updatefiles(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        Filecounter = Filecounter + 1
        

        Try
            lblTotaldownloads.Text = "File: " & Filecounter & "/" & totalimagestodownload.ToString
            Dim filesremaining As Double
            filesremaining = totalimagestodownload - Filecounter
            Dim download_speed As Double
            download_speed = Filecounter / filestopwatch.Elapsed.TotalSeconds
            Dim estimated_time As Double
            estimated_time = filesremaining / download_speed
            If estimated_time < 60 And estimated_time >= 1 Then lblSpeed.Text = "Estimated time remaining:  " + estimated_time.ToString("###") + " seconds"
            If estimated_time >= 60 Then lblSpeed.Text = "Estimated time remaining:  " + (estimated_time / 60).ToString("###") + " minutes"
            ' A negative estimate, which occurs when more attempts have finished than the total,
            ' matches none of the three cases and leaves the old text in place.
            If estimated_time < 1 And estimated_time >= 0 Then lblSpeed.Text = "Estimated time remaining:  " + "0" + " seconds"

        Catch ex As Exception

        End Try
        

    End Sub
    ''' <summary>
    ''' Each option menu item copies its own text to its button. Go matches that text exactly, so a
    ''' renamed item must also be renamed in Go's Case strings.
    ''' </summary>
    Private Sub tstrmnuAnySize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstrmnuAnySize.Click
        tstrddbtnSize.Text = tstrmnuAnySize.Text

    End Sub

    Private Sub tstrmnuSmall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstrmnuSmall.Click
        tstrddbtnSize.Text = tstrmnuSmall.Text
    End Sub

    Private Sub tstrmnuMedium_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstrmnuMedium.Click
        tstrddbtnSize.Text = tstrmnuMedium.Text
    End Sub

    Private Sub tstrmnuLarge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstrmnuLarge.Click
        tstrddbtnSize.Text = tstrmnuLarge.Text
    End Sub

    Private Sub tstrmnuHuge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstrmnuHuge.Click
        tstrddbtnSize.Text = tstrmnuHuge.Text

    End Sub

    
    Private Sub tstrmnuJPEG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstrmnuJPEG.Click
        tstrddbtnfiletype.Text = tstrmnuJPEG.Text

    End Sub

    Private Sub tstrmnuAnyfiletype_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstrmnuAnyfiletype.Click
        tstrddbtnfiletype.Text = tstrmnuAnyfiletype.Text
    End Sub

    Private Sub tstrmnuGIF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstrmnuGIF.Click
        tstrddbtnfiletype.Text = tstrmnuGIF.Text
    End Sub

    Private Sub tstrmnuPNG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstrmnuPNG.Click
        tstrddbtnfiletype.Text = tstrmnuPNG.Text
    End Sub

    Private Sub tstrmnuBMP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstrmnuBMP.Click
        tstrddbtnfiletype.Text = tstrmnuBMP.Text
    End Sub

    Private Sub tstrmnuBlackAndWhite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstrmnuBlackAndWhite.Click
        tstrddbtnColortype.Text = tstrmnuBlackAndWhite.Text
    End Sub

    Private Sub tstrmnuGrayscale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstrmnuGrayscale.Click
        tstrddbtnColortype.Text = tstrmnuGrayscale.Text
    End Sub

    Private Sub tstrmnuFullColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstrmnuFullColor.Click
        tstrddbtnColortype.Text = tstrmnuFullColor.Text
    End Sub

    Private Sub tstrmnuAnycolors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstrmnuAnycolors.Click
        tstrddbtnColortype.Text = tstrmnuAnycolors.Text

    End Sub

    ''' <summary>
    ''' The two branches set opposite values for the same settings flags before the dialog opens.
    ''' </summary>
    Private Sub tstrmnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstrmnuAbout.Click


        If My.Settings.registered = False Then
            My.Settings.lblRegisteredto = False
            My.Settings.lblRegister = False
            My.Settings.lblthirtydaystrial = True
            My.Settings.lblEval = True
            My.Settings.lblEvaluationtime = True
            My.Settings.btnRegister = True
            My.Settings.lblLicensedcopy = False
            My.Settings.lbllicense = True

        End If
        If My.Settings.registered = True Then
            My.Settings.lblRegisteredto = True
            My.Settings.lblRegister = True
            My.Settings.lblthirtydaystrial = False
            My.Settings.lblEval = False
            My.Settings.lblEvaluationtime = False
            My.Settings.btnRegister = False
            My.Settings.lblLicensedcopy = True
            My.Settings.lbllicense = False
        End If

        Dim frm As New frmSharewarewarning
        frm.ShowDialog()

    End Sub

    Private Sub tstrmnuUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstrmnuUpdate.Click
        Try
            ' Process.Start with a web address hands it to the shell, which opens it in the
            ' default browser. If that fails, a message box is shown instead.
            System.Diagnostics.Process.Start("http://www.vendor.example/products/software/imagedownloader/info.htm")
        Catch ex As Exception
            MessageBox.Show("Unable to open http://www.vendor.example/products/software/imagedownloader/info.htm")
        End Try
    End Sub

    Private Sub tstrmnuPreferences_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstrmnuPreferences.Click
        Dim frm As New frmPreferences
        ' Show opens the preferences form without blocking, so the main window stays usable.
        frm.Show()

    End Sub

    Private Sub tstrbttnSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstrbttnSet.Click
        Dim result As DialogResult = fbdlgDownloadfolder.ShowDialog()

        ' Only OK changes the download folder; Cancel keeps the current one.
        If result = Windows.Forms.DialogResult.OK Then

            My.Settings.Downloaddirectory = fbdlgDownloadfolder.SelectedPath


        End If


        tstrtboxTopic.Focus()
        
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Close()
    End Sub

    Private Sub tstrbtnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstrbtnOpen.Click
        ' The quotes keep a folder path that contains spaces together as one argument to
        ' explorer.exe.
        System.Diagnostics.Process.Start("explorer.exe", """" & My.Settings.Downloaddirectory & """")
    End Sub

    ''' <summary>
    ''' Stop does not cancel downloads already running. It sets the flag that Go checks before
    ''' starting the next one, stops the stopwatch the estimate relies on, and re-enables the
    ''' controls.
    ''' </summary>
    Private Sub tstrbtnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstrbtnStop.Click
        filestopwatch.Stop()
        tstrbttnSet.Enabled = True
        stopdownload = True
        tstrbtnStop.Enabled = False
        tstrbtnGo.Enabled = True
        tstrddbtnSize.Enabled = True
        tstrddbtnfiletype.Enabled = True
        tstrddbtnColortype.Enabled = True
    End Sub

    Private Sub tstrmnuPurchase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstrmnuPurchase.Click
        Try
            System.Diagnostics.Process.Start("http://www.vendor.example/products/software/imagedownloader/info.htm")
        Catch ex As Exception
            MessageBox.Show("Unable to open http://www.vendor.example/products/software/imagedownloader/info.htm")
        End Try


    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        lblTotaldownloads.Visible = True
        lblTotaldownloads.Text = totalresults

    End Sub

    Private Sub tstrbtnOpen_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles tstrbtnOpen.MouseHover

    End Sub

    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged

    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted

    End Sub

    ''' <summary>
    ''' Each content menu item copies its own text to the content-type button.
    ''' </summary>
    Private Sub tstrmnuAnycontent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstrmnuAnycontent.Click
        tstrddbtnContenttype.Text = tstrmnuAnycontent.Text
    End Sub

    Private Sub tstrmnuNewscontent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstrmnuNewscontent.Click
        tstrddbtnContenttype.Text = tstrmnuNewscontent.Text
    End Sub

    Private Sub tstrmnuFaces_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstrmnuFaces.Click
        tstrddbtnContenttype.Text = tstrmnuFaces.Text

    End Sub

    Private Sub tstrmnuPhotoContent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstrmnuPhotoContent.Click
        tstrddbtnContenttype.Text = tstrmnuPhotoContent.Text
    End Sub

    Private Sub tstrmnuClipArt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstrmnuClipArt.Click
        tstrddbtnContenttype.Text = tstrmnuClipArt.Text

    End Sub

    Private Sub tstrmnuLineDrawings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstrmnuLineDrawings.Click
         tstrddbtnContenttype.Text = tstrmnuLineDrawings.Text
    End Sub
End Class
