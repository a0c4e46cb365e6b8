Public Class file_browser

    ''' <summary>
    ''' The folder is the SD card as the computer mounts it. Only the names of the files directly in
    ''' it are listed; a cancelled dialog leaves the list as it was.
    ''' </summary>
    Private Sub OpenSDCardToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenSDCardToolStripMenuItem.Click
        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ListBox1.Items.Clear()
            For Each file As String In IO.Directory.GetFiles(FolderBrowserDialog1.SelectedPath)
                ListBox1.Items.Add(IO.Path.GetFileName(file))
            Next
        End If
    End Sub
End Class
