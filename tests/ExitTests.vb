Imports imagedownloader.My
Imports netDumbster.smtp

''' <summary>An SMTP server on this machine's port 25, which SmtpClient(host) uses.</summary>
Public Class MailServerFixture
    Implements IDisposable

    Public ReadOnly Server As SimpleSmtpServer = SimpleSmtpServer.Start(25)

    Public Sub Dispose() Implements IDisposable.Dispose
        Server.Stop()
    End Sub

End Class

Public Class ExitTests
    Implements IClassFixture(Of MailServerFixture)

    ' The program's own MyApplication, whose Shutdown is raised here as when the main form closes.
    Friend Class ClosingApplication
        Inherits MyApplication

        Friend Sub Close()
            OnShutdown()
        End Sub
    End Class

    Private ReadOnly mail As SimpleSmtpServer
    Private ReadOnly sessionLog As String = Path.Combine(FileIO.SpecialDirectories.CurrentUserApplicationData, "sessions.txt")

    Public Sub New(ByVal fixture As MailServerFixture)
        ' Mono's WindowsFormsSynchronizationContext posts to one control, made on the thread that
        ' first uses it. Made here, it stays on the tests' thread, which outlives the closing ones.
        Call New WindowsFormsSynchronizationContext().Dispose()
        mail = fixture.Server
        mail.ClearReceivedEmail()
        MySettings.Default.SMTPServerName = "localhost"
    End Sub

    ' Closes a session with the given number; reply answers the purchase offer if it shows.
    Private Function CloseSession(ByVal session As Integer, Optional ByVal reply As Action(Of frmPurchase) = Nothing) As String()
        MySettings.Default.session = session
        MySettings.Default.sessionstart = Date.Now.AddSeconds(-125)
        Dim before As Integer = If(File.Exists(sessionLog), File.ReadAllLines(sessionLog).Length, 0)
        ' The handler leaves its reader of the log open, as the program ends right after it. Run on
        ' a thread of its own, the reader is left to the collector once that thread ends, so that
        ' the next test can append.
        Dim closing As New Threading.Thread(Sub()
                                                Using Ui.Answer(If(reply, Sub(offer) offer.Close()))
                                                    Call New ClosingApplication().Close()
                                                End Using
                                            End Sub)
        closing.Start()
        closing.Join()
        GC.Collect()
        GC.WaitForPendingFinalizers()
        Dim log As String() = File.ReadAllLines(sessionLog)
        Assert.Equal(before + 1, log.Length)
        Assert.Matches("^\d\d \w+->12[56]  $", log.Last())
        Return log
    End Function

    <Fact>
    Public Sub SeventhSessionIsLoggedAndMailedWithTheWholeLog()
        Dim log As String() = CloseSession(7)
        Ui.WaitUntil(Function() mail.ReceivedEmailCount = 1)
        Dim message As SmtpMessage = mail.ReceivedEmail(0)
        Assert.Equal("7th run", message.Subject)
        Assert.Equal(MySettings.Default.FromEmailAddress, message.FromAddress.Address)
        Assert.Equal(MySettings.Default.SendToEmailAddress, message.ToAddresses.Single().Address)
        Dim body As String = message.MessageParts(0).BodyData
        Assert.StartsWith(MySettings.Default.clientnumber & " ", body)
        Assert.EndsWith("," & String.Concat(log), body)
    End Sub

    <Fact>
    Public Sub SecondSessionIsLoggedAndNotMailed()
        CloseSession(2)
        Assert.Equal(0, mail.ReceivedEmailCount)
    End Sub

    <Fact>
    Public Sub FirstSessionOffersThePurchaseThenMails()
        Dim offerClosedByNo As Boolean = False
        CloseSession(1, Sub(offer)
                            offer.Button2.PerformClick()
                            offerClosedByNo = Not offer.Visible
                        End Sub)
        Assert.True(offerClosedByNo)
        Ui.WaitUntil(Function() mail.ReceivedEmailCount = 1)
        Assert.Equal("First run", mail.ReceivedEmail(0).Subject)
    End Sub

End Class
