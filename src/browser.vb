Public Class browser

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The typed text is taken as the address as it is.
        WebBrowser1.Navigate(TextBox1.Text)
    End Sub
End Class
