''' <summary>
''' Offers to buy: Button1 opens the purchase page with the system's default handler, and Button2
''' only closes the form.
''' </summary>
Public Class frmPurchase

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Process.Start("https://license.ntitles.net/purchase.asp?m=YOUR_MERCHANT_ID&u=YOUR_PRODUCT_ID")
        Catch ex As Exception
            MessageBox.Show("Unable to open link.")
        End Try
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub frmPurchase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
