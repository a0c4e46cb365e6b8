Imports System.IO
Imports Arduino_Controller
Imports Xunit

''' <summary>
''' Each test opens one window from the main window's menu and checks it through OpenWindow, which
''' fails unless exactly one window of that type is open.
''' </summary>
Public Class WindowTests
    Inherits MainWindowTest

    <Fact>
    Public Sub AboutShowsTitleAndVersion()
        Form.AboutToolStripMenuItem.PerformClick()

        Dim about = OpenWindow(Of AboutBox1)()
        Assert.Equal("About Arduino Controller", about.Text)
        Assert.Equal("Arduino Controller", about.LabelTitle.Text)
        ' AboutBox1 fills the design-time format with all four version parts, so the label must
        ' equal "Version " followed by Version.ToString(), e.g. 1.0.0.0.
        Assert.Equal("Version " & GetType(Form1).Assembly.GetName().Version.ToString(), about.LabelVersion.Text)
        AssertLastLogged("About Arduino Controller was viewed.")
    End Sub

    <Fact>
    Public Sub WebBrowserOpensWithAddressBoxAndGo()
        Form.WebBrowserToolStripMenuItem.PerformClick()

        Dim window = OpenWindow(Of browser)()
        Assert.True(window.TextBox1.Visible)
        Assert.Equal("Go", window.Button1.Text)
        AssertLastLogged("Web Browser was started.")
    End Sub

    <Fact>
    Public Sub SDFileBrowserListsTheFilesOfTheChosenFolder()
        Dim card = Path.Combine(Path.GetTempPath(), "arduino-controller-sd-" & Guid.NewGuid().ToString("N"))
        ' The LOGS subfolder is expected to stay out of the list, because Directory.GetFiles
        ' returns files only.
        Directory.CreateDirectory(Path.Combine(card, "LOGS"))
        File.WriteAllText(Path.Combine(card, "DATA.TXT"), "1")
        File.WriteAllText(Path.Combine(card, "SKETCH.INO"), "2")
        Try
            Form.SDFileBrowserToolStripMenuItem.PerformClick()
            AssertLastLogged("SD File Browser was started.")
            Dim window = OpenWindow(Of file_browser)()

            ' The user picks the card's folder in the dialog and confirms.
            window.FolderBrowserDialog1.SelectedPath = card
            ' A folder dialog has no name box, so AnswerDialog only clicks OK and the dialog keeps
            ' the SelectedPath set above; the path argument is used only by file dialogs.
            AnswerDialog(card)
            window.OpenSDCardToolStripMenuItem.PerformClick()

            ' The names are sorted before comparing, so the order in which GetFiles returned them
            ' does not matter.
            Assert.Equal({"DATA.TXT", "SKETCH.INO"}, window.ListBox1.Items.Cast(Of String)().OrderBy(Function(name) name).ToArray())
        Finally
            Directory.Delete(card, True)
        End Try
    End Sub
End Class
