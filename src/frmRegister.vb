Partial Public Class frmRegister
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Cancel ends the whole application, not only this dialog.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
        Application.Exit()
    End Sub


    ''' <summary>
    ''' Both fields must be filled in. The vendor's licence server then says whether the code is
    ''' valid for the name, and only a valid code registers this copy.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If tboxFullname.Text = "" Or tboxRegistrationcode.Text = "" Then
            MessageBox.Show("Please enter your full name and your registration code.")
            Exit Sub
        End If
        If LicenseServer.IsValid(tboxFullname.Text, tboxRegistrationcode.Text) Then
            My.Settings.registered = True
            My.Settings.Fullname = tboxFullname.Text
            Me.Close()
        Else
            MessageBox.Show("The registration code is not valid for this name.")
        End If
    End Sub

    Private Sub frmRegister_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Sub lnkWebsite_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkWebsite.LinkClicked

        Try
            'Open the product website
            VisitLink()
        Catch ex As Exception
            ' Any failure to start the browser is caught here, so it reaches the user as a
            ' message, not as an unhandled exception.
            MessageBox.Show("Unable to open link that was clicked.")
        End Try
    End Sub
    Public Sub VisitLink()
        ' Change the color of the link text by setting LinkVisited
        ' to True.
        lnkWebsite.LinkVisited = True
        Process.Start("http://www.calsavo.com/products/software/imagedownloader/info.htm")
    End Sub


End Class
