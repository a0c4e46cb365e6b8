Imports Xunit

''' <summary>Runs with no window of its own open, so that the one it finds is the started program's.</summary>
Public Class StartTests

    ''' <summary>The built program, started as the README starts it, brings up its main window.</summary>
    <Fact>
    Public Sub ProgramShowsItsMainWindow()
        Dim program = Process.Start(New ProcessStartInfo("mono", "ArduinoController.exe") With {.UseShellExecute = False})
        Try
            Dim found = ""
            Dim deadline = Date.Now.AddSeconds(60)
            Do While found = "" AndAlso Date.Now < deadline AndAlso Not program.HasExited
                Threading.Thread.Sleep(500)
                Dim search = Process.Start(New ProcessStartInfo("xdotool", "search --name ""^ Arduino Controller$""") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                found = search.StandardOutput.ReadToEnd().Trim()
                search.WaitForExit()
            Loop
            Assert.NotEqual("", found)
        Finally
            If Not program.HasExited Then program.Kill()
        End Try
    End Sub
End Class
