''' <summary>
''' Loads a chosen text file into TextBox1 and saves TextBox1 to a chosen file; the menu items only
''' open the dialogs, and each dialog's FileOk handler does the reading or writing.
''' </summary>
Public Class log_viewer

    Private Sub OpenLogToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenLogToolStripMenuItem.Click
        OpenFileDialog1.ShowDialog()
    End Sub

    Private Sub SaveLogToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveLogToolStripMenuItem.Click
        SaveFileDialog1.ShowDialog()
    End Sub

    Private Sub OpenFileDialog1_FileOk(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        Dim reader As New IO.StreamReader(OpenFileDialog1.FileName)
        ' Replaces whatever the box held with the whole file.
        TextBox1.Text = reader.ReadToEnd()
        reader.Close()
    End Sub

    Private Sub SaveFileDialog1_FileOk(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        ' Overwrites any existing file instead of appending to it.
        Dim writer As New IO.StreamWriter(SaveFileDialog1.FileName)
        writer.Write(TextBox1.Text)
        writer.Close()
    End Sub
End Class
