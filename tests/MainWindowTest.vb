Imports System.Globalization
Imports System.Windows.Forms
Imports Arduino_Controller
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Base of the tests that drive the main window: each test gets Form1 as the program creates it,
''' the default instance of My.Forms, shown. Modal windows (MsgBox, ShowDialog) are answered from a
''' Windows Forms timer started before the click, the way a user would answer them. A control used
''' from another thread throws, as under a debugger on Windows.
''' </summary>
Public MustInherit Class MainWindowTest
    Implements IDisposable

    Protected ReadOnly Form As Form1

    Protected Sub New()
        Control.CheckForIllegalCrossThreadCalls = True
        Form = Arduino_Controller.My.MyProject.Forms.Form1
        Form.Show()
    End Sub

    ''' <summary>Closes the port, every window this test opened and the main window.</summary>
    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        If Not Form.IsDisposed AndAlso Form.SerialPort1.IsOpen Then Form.SerialPort1.Close()
        For Each open As Form In Application.OpenForms.Cast(Of Form)().ToList()
            open.Close()
        Next
        Arduino_Controller.My.MyProject.Forms.Form1 = Nothing
    End Sub

    ''' <summary>Runs answer on the next modal window that opens; the messages it saw are kept.</summary>
    Protected Function WhenModalOpens(answer As Action(Of Form)) As List(Of String)
        Dim seen As New List(Of String)
        Dim known = Application.OpenForms.Cast(Of Form)().ToList()
        Dim timer As New Timer() With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   Dim modal = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal AndAlso Not known.Contains(f))
                                   If modal Is Nothing Then Return
                                   timer.Stop()
                                   Dim text = modal.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                   seen.Add(If(text Is Nothing, modal.Text, CStr(text.GetValue(modal))))
                                   answer(modal)
                               End Sub
        timer.Start()
        Return seen
    End Function

    ''' <summary>Closes the next message box and returns the list that will hold its text.</summary>
    Protected Function AnswerMessageBox() As List(Of String)
        Return WhenModalOpens(Sub(box) box.Close())
    End Function

    ''' <summary>
    ''' Types path into the next file dialog's name box and confirms, or confirms a folder dialog as it
    ''' stands; returns the list that will hold the name that the file dialog offered.
    ''' </summary>
    Protected Function AnswerDialog(path As String) As List(Of String)
        Dim offeredNames As New List(Of String)
        WhenModalOpens(Sub(dialog)
                           Dim nameBox = dialog.Controls.OfType(Of ComboBox)().FirstOrDefault(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown)
                           If nameBox IsNot Nothing Then
                               offeredNames.Add(nameBox.Text)
                               nameBox.Text = path
                           End If
                           dialog.Controls.OfType(Of Button)().First(Function(b) {"Save", "Open", "OK"}.Contains(b.Text)).PerformClick()
                       End Sub)
        Return offeredNames
    End Function

    ''' <summary>Opens the stand-in board on /dev/ttyACM0 (never /dev/ttyS0) at 9600 with Open; returns the messages.</summary>
    Protected Function OpenBoard() As List(Of String)
        Form.ComboBox3.SelectedItem = "/dev/ttyACM0"
        Form.ComboBox4.SelectedItem = "9600"
        Dim messages = AnswerMessageBox()
        Form.Button2.PerformClick()
        Return messages
    End Function

    Protected Function LogLines() As String()
        Return Form.Output.Text.Split({vbNewLine}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    ''' <summary>Asserts that the last log line is "&lt;now&gt;:  text", now as Visual Basic turns a Date into text.</summary>
    Protected Sub AssertLastLogged(text As String)
        Dim line = LogLines().LastOrDefault()
        Assert.NotNull(line)
        Dim cut = line.IndexOf(":  ", StringComparison.Ordinal)
        Assert.True(cut > 0, line)
        Assert.Equal(text, line.Substring(cut + 3))
        Dim stamp = Date.Parse(line.Substring(0, cut), CultureInfo.CurrentCulture)
        Assert.InRange(stamp, Date.Now.AddMinutes(-1), Date.Now)
    End Sub

    Protected Shared Function OpenWindow(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().Single()
    End Function
End Class
