''' <summary>
''' Edits the Acceleratedchecked user setting through one checkbox: Load copies the setting in, OK
''' writes the box back before closing, and Cancel closes without writing.
''' </summary>
Public Class frmPreferences
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Only Checked stores True; an Indeterminate box would store False.
        If chkAccelerate.CheckState = CheckState.Checked Then
            My.Settings.Acceleratedchecked = True
        Else
            My.Settings.Acceleratedchecked = False
        End If
        Me.Close()
    End Sub

    Private Sub frmPreferences_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If My.Settings.Acceleratedchecked = True Then
            chkAccelerate.CheckState = CheckState.Checked
        Else
            chkAccelerate.CheckState = CheckState.Unchecked
        End If
    End Sub
End Class
