Imports System.Drawing
Imports System.IO
Imports Xunit

''' <summary>Start > Arduino cmd and Start > Arduino IDE, through the links that stubs/run.sh makes.</summary>
Public Class StartMenuTests
    Inherits MainWindowTest

    ''' <summary>
    ''' Polls every 250 ms for up to 60 s, then returns one last evaluation, so a condition that
    ''' turns true right at the deadline still counts.
    ''' </summary>
    Private Shared Function WaitFor(condition As Func(Of Boolean)) As Boolean
        Dim deadline = Date.Now.AddSeconds(60)
        Do Until condition() OrElse Date.Now > deadline
            Threading.Thread.Sleep(250)
        Loop
        Return condition()
    End Function

    Private Shared Function Pgrep(pattern As String) As Boolean
        ' With -f pgrep matches the pattern against whole command lines, and exit code 0 means at
        ' least one process matched; standard output is read to the end before waiting so the
        ' process cannot block on a full pipe.
        Dim search = Process.Start(New ProcessStartInfo("pgrep", "-f """ & pattern & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        search.StandardOutput.ReadToEnd()
        search.WaitForExit()
        Return search.ExitCode = 0
    End Function

    <Fact>
    Public Sub ArduinoCmdReleasesThePortAndStartsTheTool()
        ' The path climbs four levels up from the test binaries' folder into stubs/out.
        Dim started = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs", "out", "arduinocmd.started"))
        ' Counting the lines beforehand means a record left by an earlier run is not mistaken for
        ' this start; a missing file counts as zero lines.
        Dim before = If(File.Exists(started), File.ReadAllLines(started).Length, 0)
        OpenBoard()
        Assert.True(Form.SerialPort1.IsOpen)

        Form.ArduinocmdToolStripMenuItem.PerformClick()

        ' The port must already be closed when the click returns, before the tool is known to have
        ' started.
        Assert.False(Form.SerialPort1.IsOpen)
        Assert.Equal("Port Closed", Form.Label1.Text)
        Assert.Equal(Color.Red, Form.Label1.BackColor)
        AssertLastLogged("Arduino CMD was started.")
        Assert.True(WaitFor(Function() File.Exists(started) AndAlso File.ReadAllLines(started).Length > before))
    End Sub

    <Fact>
    Public Sub ArduinoIdeStartsTheIde()
        Try
            Form.ArduinoIDEToolStripMenuItem.PerformClick()

            AssertLastLogged("The Arduino IDE was started.")
            Assert.True(WaitFor(Function() Pgrep("processing.app.Base")))
        Finally
            ' Both kills sit in Finally, so no IDE process outlives the test, even when an
            ' assertion fails.
            Process.Start("pkill", "-f ""Arduino IDE/arduino.exe""").WaitForExit()
            Process.Start("pkill", "-f processing.app.Base").WaitForExit()
        End Try
    End Sub
End Class
