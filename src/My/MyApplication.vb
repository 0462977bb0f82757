' On shutdown, when fullversion is False, appends this run's length in seconds to sessions.txt in
' the user's application-data folder. When session is 1 it also shows frmPurchase. When session is
' 1, 7 or 14 it emails the whole log, with the client number, time zone and OS version, through
' the configured SMTP server.
Imports Microsoft.VisualBasic.ApplicationServices

Namespace My

    Partial Friend Class MyApplication


        Private Sub MyApplication_Shutdown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shutdown
            If My.Settings.fullversion = False Then

                My.Settings.sessionend = Date.Now
                Dim fileName As String = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData + "\sessions.txt"
                Dim fileStream As IO.StreamWriter = IO.File.AppendText(fileName)

                Try
                    ' An entry looks like "05 Mar->3600  ", where a one-hour run gives 3600
                    ' seconds between sessionstart and sessionend.
                    fileStream.WriteLine(Format(Date.Now, "dd MMM") & "->" & DateDiff(DateInterval.Second, My.Settings.sessionstart, My.Settings.sessionend).ToString & "  ")
                Catch ex As Exception

                End Try

                ' Closing flushes the new entry before the same file is reopened for reading
                ' below, so the email includes it.
                fileStream.Close()

                If My.Settings.session = 1 Then
                    Dim frm As New frmPurchase
                    frm.ShowDialog()
                End If

                If My.Settings.session = 1 Or My.Settings.session = 7 Or My.Settings.session = 14 Then
                    Try
                        Dim msg As New System.Net.Mail.MailMessage(My.Settings.FromEmailAddress, My.Settings.SendToEmailAddress)
                        msg.Priority = Net.Mail.MailPriority.High
                        If My.Settings.session = 14 Then msg.Subject = "14th run"
                        If My.Settings.session = 1 Then msg.Subject = "First run"
                        If My.Settings.session = 7 Then msg.Subject = "7th run"
                        Dim tz As TimeZone = TimeZone.CurrentTimeZone
                        Dim ts As TimeSpan = tz.GetUtcOffset(DateTime.Now)

                        Dim reader As New IO.StreamReader(fileName)
                        Dim Text As String = Nothing
                        ' ReadLine drops line breaks, so entries are joined into one string, kept
                        ' apart only by each entry's two trailing spaces.
                        While (reader.EndOfStream = False)
                            Text += reader.ReadLine
                        End While
                        ' ts.Hours keeps only the whole-hour part of the offset, so +5:30 gives 5.
                        msg.Body = My.Settings.clientnumber.ToString & " " & tz.StandardName & "," & "hours=" & ts.Hours.ToString & "," & frmMain.GetOSVersion & "," & Text
                        Dim sc As New System.Net.Mail.SmtpClient(My.Settings.SMTPServerName)
                        sc.Credentials = New System.Net.NetworkCredential(My.Settings.SMTPUserName, My.Settings.SMTPPassword)
                        ' Any failure while reading or sending is swallowed by the empty Catch, so
                        ' shutdown still completes.
                        sc.Send(msg)
                    Catch ex As Exception

                    End Try
                End If
            End If
        End Sub
     
    End Class

End Namespace
