Imports System.IO
Imports Arduino_Controller
Imports Xunit

''' <summary>
''' Each test gets a fresh instance of this class, so each has its own empty temporary folder, which
''' the base class's open main window writes its files into.
''' </summary>
Public Class LogTests
    Inherits MainWindowTest

    ''' <summary>
    ''' The "N" format writes the Guid as 32 hex digits with no hyphens, so folders from repeated
    ''' runs never share a name.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), "arduino-controller-tests-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(folder)
    End Sub

    Public Overrides Sub Dispose()
        MyBase.Dispose()
        ' This runs after the base class has closed the port and every window, and removes the
        ' folder with everything the test wrote into it.
        Directory.Delete(folder, True)
    End Sub

    <Fact>
    Public Sub SaveOutputLogOffersTodayAndWritesTheLog()
        Form.ComboBox1.SelectedItem = "A0"
        ' With A0 chosen, the ON click logs one line, which gives the save something to write; the
        ' save adds the second line counted below.
        Form.Button3.PerformClick()
        Dim target = Path.Combine(folder, "saved.log")
        ' The save dialog is modal and the click does not return until it is answered, so the
        ' answer is set up before the click.
        Dim offered = AnswerDialog(target)

        Form.SaveOutputLogToolStripMenuItem.PerformClick()

        Assert.Equal({CStr(Date.Today).Replace("/", "-")}, offered)
        AssertLastLogged("Arduino Controller's LOG will now be saved.")
        Assert.Equal(2, LogLines().Length)
        ' The file holds the whole log, including the "will now be saved" line, so that line is
        ' logged before the file is written.
        Assert.Equal(Form.Output.Text, File.ReadAllText(target))
    End Sub

    <Fact>
    Public Sub LogViewerOpensAndSavesALogFile()
        Form.LogViewerToolStripMenuItem.PerformClick()
        AssertLastLogged("Log Viewer was started.")
        Dim viewer = OpenWindow(Of log_viewer)()

        Dim source = Path.Combine(folder, "board.log")
        File.WriteAllText(source, "first line" & vbNewLine & "second line" & vbNewLine)
        AnswerDialog(source)
        viewer.OpenLogToolStripMenuItem.PerformClick()
        Assert.Equal(File.ReadAllText(source), viewer.TextBox1.Text)

        ' Adding text after loading shows that the save writes the box's current text, not the
        ' file that was opened.
        viewer.TextBox1.AppendText("third line")
        Dim target = Path.Combine(folder, "copy.log")
        AnswerDialog(target)
        viewer.SaveLogToolStripMenuItem.PerformClick()
        Assert.Equal(viewer.TextBox1.Text, File.ReadAllText(target))
    End Sub
End Class
