Imports System.Drawing
Imports System.IO.Ports
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

''' <summary>The Setup group against the stand-in board on /dev/ttyACM0 (never /dev/ttyS0).</summary>
Public Class SerialPortTests
    Inherits MainWindowTest

    <Fact>
    Public Sub PortListHoldsTheMachinesPortsAndTheLabelShowsPortClosed()
        ' The list must hold the machine's port names in the same order, with nothing added or
        ' left out.
        Assert.Equal(My.Computer.Ports.SerialPortNames.ToArray(), Form.ComboBox3.Items.Cast(Of String)().ToArray())
        Assert.Contains("/dev/ttyACM0", Form.ComboBox3.Items.Cast(Of String)())
        Assert.Equal("Port Closed", Form.Label1.Text)
        Assert.Equal(Color.Red, Form.Label1.BackColor)
    End Sub

    <Fact>
    Public Sub OpenOpensTheChosenPortAtTheChosenBaud()
        Dim messages = OpenBoard()

        Assert.True(Form.SerialPort1.IsOpen)
        Assert.Equal(9600, Form.SerialPort1.BaudRate)
        Assert.Equal("Port Opened", Form.Label1.Text)
        Assert.Equal(Color.Lime, Form.Label1.BackColor)
        AssertLastLogged("Serial Port was opened with  Name: /dev/ttyACM0  Baud: 9600.")
        ' Opening the port also shows a message box; its text is what AnswerMessageBox collected.
        Assert.Equal({"The Port is Open. You must close the Port before you can change COM Ports."}, messages)
    End Sub

    <Fact>
    Public Sub OpenWithoutBaudRateShowsTheErrorAndLeavesThePortClosed()
        Form.ComboBox3.SelectedItem = "/dev/ttyACM0"
        ' No baud rate is chosen, so the open attempt is expected to fail on the baud value.
        Dim messages = AnswerMessageBox()

        Form.Button2.PerformClick()

        ' The expected text is built from a new ArgumentOutOfRangeException for "value", so it
        ' matches the framework's wording in any culture; the error is only shown in a box and
        ' never logged.
        Assert.Equal({New ArgumentOutOfRangeException("value").Message}, messages)
        Assert.False(Form.SerialPort1.IsOpen)
        Assert.Equal("Port Closed", Form.Label1.Text)
        Assert.Empty(LogLines())
    End Sub

    <Fact>
    Public Sub PortErrorFromThePortsThreadIsLoggedOnTheWindowsThread()
        OpenBoard()
        Dim raise = GetType(SerialPort).GetMethod("OnErrorReceived", BindingFlags.NonPublic Or BindingFlags.Instance)
        ' Neither OnErrorReceived nor the event-args constructor is public, so reflection raises
        ' ErrorReceived with a Frame error the way the port itself would.
        Dim frameError = Activator.CreateInstance(GetType(SerialErrorReceivedEventArgs), BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {SerialError.Frame}, Nothing)

        ' Raising the event on a pool thread makes any direct write to Output throw, because the
        ' base class turns on CheckForIllegalCrossThreadCalls; the line can only appear if the
        ' handler hands the work to the window's thread.
        Task.Run(Sub() raise.Invoke(Form.SerialPort1, {frameError})).Wait()
        ' Wait returns as soon as the handler has returned, so DoEvents pumps messages until the
        ' handed-over write runs; the loop has no timeout.
        Do Until Form.Output.Text.Contains("Port Error")
            Application.DoEvents()
        Loop

        AssertLastLogged("Port Error. Please Restart Arduino Controller.")
        Assert.Equal("Port Opened", Form.Label1.Text)
    End Sub

    <Fact>
    Public Sub CloseClosesThePort()
        OpenBoard()
        Dim messages = AnswerMessageBox()

        Form.Button1.PerformClick()

        Assert.False(Form.SerialPort1.IsOpen)
        Assert.Equal("Port Closed", Form.Label1.Text)
        Assert.Equal(Color.Red, Form.Label1.BackColor)
        AssertLastLogged("Serial Port was closed.")
        Assert.Equal({"The Port is Closed. You must Open the Port before you can continue"}, messages)
    End Sub

    <Fact>
    Public Sub CloseArduinoControllerClosesThePortAndTheWindow()
        OpenBoard()
        ' The reference is kept because Form is disposed by the time the port is checked.
        Dim port = Form.SerialPort1
        Dim messages = AnswerMessageBox()

        Form.CloseArduinoControllerToolStripMenuItem.PerformClick()

        Assert.False(port.IsOpen)
        Assert.Equal({"Arduino Controller will now close"}, messages)
        Assert.True(Form.IsDisposed)
    End Sub
End Class
