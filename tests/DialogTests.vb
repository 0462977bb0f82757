Imports imagedownloader.My

''' <summary>
''' Each test starts from shared MySettings.Default and the program's forms on the test's own
''' thread. Modal dialogs are answered through Ui.Answer; forms that are shown modelessly are driven
''' directly.
''' </summary>
Public Class DialogTests

    Public Sub New()
        ' xUnit builds a new instance for each test, so this reset runs before every one. The
        ' register test relies on registered starting False.
        MySettings.Default.registered = False
    End Sub

    ' Application.Exit closes every form, then posts a quit message, which would end the next
    ' modal loop of the tests; this takes it off the queue.
    Private Shared Sub ProgramEnded(ByVal form As Form)
        ' No test that calls this closes the main form itself, so disposal here shows that the
        ' program's own exit path closed it.
        Assert.True(form.IsDisposed)
        System.Windows.Forms.Application.DoEvents()
    End Sub

    <Fact>
    Public Sub AboutInsideTheTrialShowsTheDaysLeftAndOkClosesIt()
        ' StartMain puts the end date 10 days ahead, which is where the expected label text "10
        ' days" comes from.
        Dim main As frmMain = Ui.StartMain()
        Dim about As frmSharewarewarning = Nothing
        Try
            ' The answer is set up before the click because the About dialog is modal:
            ' PerformClick only returns once it closes, and the timer ticks inside that modal
            ' loop.
            Using Ui.Answer(Of frmSharewarewarning)(Sub(dialog)
                                                         about = dialog
                                                         Assert.Equal("10 days", dialog.lblEvaluationtime.Text)
                                                         Assert.True(dialog.lblEvaluationtime.Visible)
                                                         Assert.True(dialog.lblEval.Visible)
                                                         Assert.True(dialog.btnRegister.Visible)
                                                         dialog.btnOK.PerformClick()
                                                     End Sub)
                main.tstrmnuAbout.PerformClick()
            End Using
            ' about is captured inside the handler so it can be checked after the modal loop: OK
            ' hides it and leaves the program running.
            Assert.False(about.Visible)
            Assert.False(main.IsDisposed)
        Finally
            main.Close()
        End Try
    End Sub

    <Fact>
    Public Sub StartAfterTheTrialWarnsThatItExpiredAndOkEndsTheProgram()
        ' A non-zero clientnumber, unlike the 0 that StartTests starts from, and an end date one
        ' day past put this start after the trial.
        MySettings.Default.clientnumber = 1234567
        MySettings.Default.Evaluationenddate = Date.Now.AddDays(-1)
        MySettings.Default.Timeexpired = False
        Dim warning As String = Nothing
        ' main is made with New rather than Ui.StartMain, which would move the end date back
        ' inside the trial.
        Dim main As New frmMain
        Using Ui.Answer(Of frmSharewarewarning)(Sub(dialog)
                                                     warning = dialog.lblEval.Text
                                                     dialog.btnOK.PerformClick()
                                                 End Sub)
            ' Show runs Load, which shows the warning modally. OK there ends the program, so this
            ' test never closes main.
            main.Show()
        End Using
        Assert.True(MySettings.Default.Timeexpired)
        Assert.Equal("Your evaluation time of 30 days has expired, please register online now!", warning)
        ProgramEnded(main)
    End Sub

    <Fact>
    Public Sub PreferencesOkSavesAcceleratedSpeedAndCancelKeepsTheSetting()
        Dim main As frmMain = Ui.StartMain()
        Try
            ' The setting is forced True before each opening, so only the button pressed decides
            ' the outcome.
            MySettings.Default.Acceleratedchecked = True
            main.tstrmnuPreferences.PerformClick()
            ' PerformClick returns with the preferences dialog open, so it is shown modelessly and
            ' is found in OpenForms without Ui.Answer.
            Dim preferences As frmPreferences = System.Windows.Forms.Application.OpenForms.OfType(Of frmPreferences)().Single()
            preferences.chkAccelerate.Checked = False
            preferences.btnOK.PerformClick()
            Assert.False(MySettings.Default.Acceleratedchecked)

            MySettings.Default.Acceleratedchecked = True
            main.tstrmnuPreferences.PerformClick()
            preferences = System.Windows.Forms.Application.OpenForms.OfType(Of frmPreferences)().Single()
            preferences.chkAccelerate.Checked = False
            ' Cancel must keep the True set above even though the checkbox was cleared.
            preferences.btnCancel.PerformClick()
            Assert.True(MySettings.Default.Acceleratedchecked)
        Finally
            main.Close()
        End Try
    End Sub

    <Fact>
    Public Sub RegisterRefusesAnEmptyFieldAndAMadeUpCodeAndCancelEndsTheProgram()
        Dim main As frmMain = Ui.StartMain()
        ' The register form is shown modelessly here, so only the message boxes it raises need
        ' answering.
        Dim register As New frmRegister
        register.Show()
        Dim messages As Integer = 0
        ' One entry has an empty code, the other a code that LicenseServer.IsValid refuses, since
        ' it returns False for every input.
        For Each entry As String() In {New String() {"Ada Lovelace", ""}, New String() {"Ada Lovelace", "1234-5678-9012"}}
            register.tboxFullname.Text = entry(0)
            register.tboxRegistrationcode.Text = entry(1)
            ' Of Form matches any modal form, here the message box that the refusal shows. Closing
            ' it lets PerformClick return.
            Using Ui.Answer(Of Form)(Sub(message)
                                         messages += 1
                                         message.Close()
                                     End Sub)
                register.btnOK.PerformClick()
            End Using
            Assert.True(register.Visible)
            Assert.False(MySettings.Default.registered)
        Next
        ' Two messages means exactly one per entry, because each timer stops after its first
        ' reply.
        Assert.Equal(2, messages)
        ' Cancel on registration ends the whole program, so main ends up disposed without the test
        ' closing it.
        register.btnCancel.PerformClick()
        ProgramEnded(main)
    End Sub

End Class
