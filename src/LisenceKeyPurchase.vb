' Clicking ForSpeedReadingMaster opens a product web page with the default handler, then closes
' this form.
Partial Public Class LisenceKeyPurchase
    Private Sub ForSpeedReadingMaster_Click(sender As System.Object, e As System.EventArgs) Handles ForSpeedReadingMaster.Click
        System.Diagnostics.Process.Start("http://www.reading-product.example/")
        Me.Close()
    End Sub
End Class
