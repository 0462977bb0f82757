' Uses the hours left before My.Settings.Evaluationenddate to decide whether an unregistered copy
' may keep running. Load fills the labels with either the remaining days or an expiry notice, and
' OK applies the same 0–720 hour window to either close the form or exit the application.
' Registered copies skip the check, show the stored full name and simply close. The links open the
' product or purchase page in the default browser.
Partial Public Class frmSharewarewarning


    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If My.Settings.registered = False Then
            ' Gives the hours from now until the end date, which is positive while that date lies
            ' ahead. A value above 720 (30 days) counts as expired as well, so only results in the
            ' range (0, 720] let the copy run.
            Dim howlongdone As Integer = CInt(DateDiff(DateInterval.Hour, Date.Now, My.Settings.Evaluationenddate))
            If howlongdone > 0 And howlongdone <= 720 Then
                Me.Close()
            End If

            If howlongdone <= 0 Or howlongdone > 720 Then
                Application.Exit()

            End If

        End If
        If My.Settings.registered = True Then
            Me.Close()
            Exit Sub
        End If
    End Sub

    Private Sub lnkWebsite_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkWebsite.LinkClicked
        Try
            'Open the product website
            VisitLink()
        Catch ex As Exception
            MessageBox.Show("Unable to open link that was clicked.")
        End Try
    End Sub
    Public Sub VisitLink()
        ' Change the color of the link text by setting LinkVisited
        ' to True.
        lnkWebsite.LinkVisited = True
        Process.Start("http://www.calsavo.com/products/software/imagedownloader/info.htm")
    End Sub

    Private Sub frmSharewarewarning_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If My.Settings.registered = False Then
            Dim howlongdone As Integer = CInt(DateDiff(DateInterval.Hour, Date.Now, My.Settings.Evaluationenddate))
            If howlongdone > 0 And howlongdone <= 720 Then
                ' Math.Round rounds halves to even, so 36 hours gives 1.5 and shows 2 days, while
                ' 60 hours gives 2.5 and also shows 2.
                lblEvaluationtime.Text = Math.Round(howlongdone / 24) & " days"
                btnRegister.Visible = True
                lblEvaluationtime.Visible = True
                lblEval.Visible = True
            End If
            ' This test is the exact complement of the one above, so an unregistered copy always
            ' takes one of the two branches.
            If howlongdone <= 0 Or howlongdone > 720 Then
                lblEvaluationtime.Visible = False
                btnRegister.Visible = True
                lblEval.Text = "Your evaluation time of 30 days has expired, please register online now!"
            End If
        End If
        If My.Settings.registered = True Then
            lblRegisteredto.Text = My.Settings.Fullname
        End If


    End Sub

    ''' <summary>
    ''' Any error from starting the browser becomes a message and does not leave the handler.
    ''' </summary>
    Private Sub btnRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegister.Click
        Try
            'Open the purchase page
            VisitLinkProductpage()
        Catch ex As Exception
            MessageBox.Show("Unable to open link that was clicked.")
        End Try
    End Sub
    Public Sub VisitLinkProductpage()
        ' Change the color of the link text by setting LinkVisited
        ' to True.
        lnkWebsite.LinkVisited = True
        Process.Start("https://license.ntitles.net/purchase.asp?m=YOUR_MERCHANT_ID&u=YOUR_PRODUCT_ID")
    End Sub
End Class
