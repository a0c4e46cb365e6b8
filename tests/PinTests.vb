Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' The pin buttons only log. Every name in a pin list must have its Case in both the ON and the OFF
''' handler, so each test runs through the whole list.
''' </summary>
Public Class PinTests
    Inherits MainWindowTest

    Private Sub AssertEveryPinLogsOnAndOff(pins As ComboBox, onButton As Button, offButton As Button)
        For Each pin As String In pins.Items
            pins.SelectedItem = pin
            onButton.PerformClick()
            AssertLastLogged("Pin '" & pin & "' was turned ON.")
            offButton.PerformClick()
            AssertLastLogged("Pin '" & pin & "' was turned OFF.")
        Next
        Assert.Equal(2 * pins.Items.Count, LogLines().Length)
    End Sub

    <Fact>
    Public Sub UnoPinsLogOnAndOff()
        Assert.Contains("D3~", Form.ComboBox1.Items.Cast(Of String)())
        AssertEveryPinLogsOnAndOff(Form.ComboBox1, Form.Button3, Form.Button4)
    End Sub

    <Fact>
    Public Sub MegaPinsLogOnAndOff()
        Assert.Contains("D14 TX3", Form.ComboBox2.Items.Cast(Of String)())
        AssertEveryPinLogsOnAndOff(Form.ComboBox2, Form.Button5, Form.Button6)
    End Sub

    <Fact>
    Public Sub NoPinChosenLogsNothing()
        For Each button In {Form.Button3, Form.Button4, Form.Button5, Form.Button6}
            button.PerformClick()
        Next
        Assert.Empty(LogLines())
    End Sub
End Class
