' Runs a Windows Forms panel for a serial device. The user picks a COM port and a baud rate, opens
' or closes SerialPort1, and presses ON and OFF buttons that log the pin chosen in one of two
' drop-down lists. Every action adds a time-stamped line to the Output text box, and the Save
' Output Log menu writes that text to a file through SaveFileDialog1's FileOk event. The one piece
' of shared state is portStat, which is set by the open, close and command-tool handlers and shown
' on Label1 by status(), so status() must run after each change. Menu items also show other forms
' of the program and start two external executables, checking a Program Files path first and
' falling back to an (x86) path.
Imports System.IO
Imports System.IO.Ports
Imports System.Timers

Public Class Form1

    ''' <summary>
    ''' There is one sound player for each event: port opened, port closed and port error. The
    ''' fields have no As clause, so they are typed Object and each Play call is resolved by late
    ''' binding at run time. SoundPlayer loads the .wav file from the Windows Media folder the first
    ''' time it plays, and Play returns while the sound goes on in the background.
    ''' </summary>
    Public serialPortOpen = New System.Media.SoundPlayer("C:\Windows\Media\Windows Hardware Insert.wav")
    Public serialPortClose = New System.Media.SoundPlayer("C:\Windows\Media\Windows Hardware Remove.wav")
    Public serialPortError = New System.Media.SoundPlayer("C:\Windows\Media\Windows Hardware Fail.wav")
    ''' <summary>
    ''' This flag is True only between a successful Open in Button2_Click and the next close by
    ''' Button1_Click or ArduinocmdToolStripMenuItem_Click. status() paints Label1 from this flag,
    ''' not from SerialPort1.IsOpen. Any new code that opens or closes the port must therefore set
    ''' the flag and call status(), or the label will show the wrong state.
    ''' </summary>
    Dim portStat As Boolean = False
    Shared _continue As Boolean
    Shared _serialPort As SerialPort

    ''' <summary>
    ''' Builds the controls, closes the port so the form starts with no connection, paints the
    ''' closed state and fills the port list. InitializeComponent must run first because
    ''' SerialPort1, Label1 and ComboBox3 are created there.
    ''' </summary>
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        Me.SerialPort1.Close()
        ' portStat still holds its initial False here, so this paints Label1 red with "Port
        ' Closed".
        status()
        ' The port list is read once, when the form is built. A port that appears later, such as
        ' an adapter plugged in after start, does not show up in ComboBox3 until the form is built
        ' again. The system names, such as COM3, become the items that Button2_Click reads back as
        ' PortName.
        For Each sp As String In My.Computer.Ports.SerialPortNames
            ComboBox3.Items.Add(sp)
        Next

    End Sub

    ''' <summary>
    ''' Sets the framing to 8 data bits, no parity and one stop bit. It turns on the DTR and RTS
    ''' lines while the port is open, and a threshold of 1 lets DataReceived fire as soon as one
    ''' byte is waiting. The port is closed first. BaudRate and PortName are not set here;
    ''' Button2_Click sets them just before Open.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs)
        With SerialPort1
            .Close()
            .Parity = Parity.None
            .DataBits = 8
            .StopBits = StopBits.One
            .DtrEnable = True
            .RtsEnable = True
            .ReceivedBytesThreshold = 1
        End With
    End Sub

    ''' <summary>
    ''' Close button. It does not check IsOpen, so it runs the same steps even when the port was
    ''' never opened: Close is called, portStat is cleared, Label1 turns red and a "closed" line is
    ''' logged.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        SerialPort1.Close()
        ' Play returns at once and the sound goes on in the background, so the log line and
        ' message box after it are not held up.
        serialPortClose.Play()
        portStat = False
        ' Must come after portStat is cleared, because status() only reads the flag.
        status()
        Output.AppendText(DateTime.Now & ":  Serial Port was closed." & vbNewLine)

        ' MsgBox is modal, so the handler does not return until the user dismisses it. The log
        ' line above is already written by then.
        MsgBox("The Port is Closed. You must Open the Port before you can continue")

    End Sub

    ''' <summary>
    ''' Open button. The steps run in order. If the conversion or Open throws, the later lines do not
    ''' run: the error's message is shown, portStat stays False, the label stays red and no open line
    ''' is logged.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Try
            ' SelectedItem is an Object, and late binding converts it to the Integer BaudRate, so
            ' a selected item of "9600" becomes 9600. With no selection the value is Nothing,
            ' which converts to 0. The BaudRate setter rejects values that are not positive, so
            ' the Catch shows that error and the port is not opened.
            SerialPort1.BaudRate = ComboBox4.SelectedItem
            ' If the port is already open, pressing Open again still sets BaudRate, but this line
            ' then throws because SerialPort refuses a PortName change while the port is open. The
            ' Catch shows that message, and portStat and the label keep their earlier open state.
            ' With no selection the name is Nothing and the setter throws as well.
            SerialPort1.PortName = ComboBox3.SelectedItem
            ' Open throws, for example, when the name is not a present port or when another
            ' process already holds it.
            SerialPort1.Open()
            portStat = True
            status()
            ' The part in parentheses joins the time stamp with &. The rest uses + between a
            ' String and the Object items, which is resolved at run time. With items COM3 and
            ' "9600", the line ends ":  Serial Port was opened with  Name: COM3  Baud: 9600.".
            Output.AppendText((DateTime.Now & ":  Serial Port was opened with  Name: ") + ComboBox3.SelectedItem + "  Baud: " + ComboBox4.SelectedItem + "." + vbNewLine)
            serialPortOpen.Play()
            MsgBox("The Port is Open. You must close the Port before you can change COM Ports.")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' AboutBox1 is reached through VB's default form instance, so repeated clicks bring back the
    ''' same window while it stays open instead of creating new ones. A line is logged on every
    ''' click.
    ''' </summary>
    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        AboutBox1.Show()
        Output.AppendText(DateTime.Now & ":  About Arduino Controller was viewed." & vbNewLine)
    End Sub

    ''' <summary>
    ''' SerialPort raises ErrorReceived on a thread-pool thread, not the UI thread, so the log line is
    ''' handed to the UI thread with BeginInvoke. The empty parameter list is allowed by VB's relaxed
    ''' delegate conversion for Handles. The handler only plays a sound and logs. It neither closes
    ''' the port nor changes portStat, so the label keeps showing "Port Opened".
    ''' </summary>
    Private Sub portError() Handles SerialPort1.ErrorReceived
        serialPortError.Play()
        ' BeginInvoke queues the lambda and returns without waiting. DateTime.Now is read inside
        ' the lambda, so the time stamp is when the UI thread runs it, not the moment the error
        ' was raised.
        Output.BeginInvoke(Sub() Output.AppendText(DateTime.Now & ":  Port Error. Please Restart Arduino Controller." & vbNewLine))
    End Sub

    ''' <summary>
    ''' ON button for the list in ComboBox1. Each listed pin writes a debug line and a log line such
    ''' as "Pin 'D3~' was turned ON."; the handler sends nothing on SerialPort1, so it behaves the
    ''' same whether or not the port is open. Debug.WriteLine is compiled only into builds that
    ''' define DEBUG, so other builds keep only the log line.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' SelectedItem is converted to String. With nothing selected, pin is Nothing, matches no
        ' Case, and the click has no effect.
        Dim pin As String = ComboBox1.SelectedItem

        ' Each label is compared with the item text as a whole string. Under the default binary
        ' comparison, case, spaces and the "~" marks all count, so every label must match its
        ' ComboBox1 entry character for character. An item whose text has no label is ignored
        ' without any message.
        Select Case pin

            ' All 20 cases in this handler run the same two statements. The text written comes
            ' from pin itself, not from the label, so only the selected value changes the output.
            Case "A0"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                ' + binds more tightly than &, so the quoted pin text is built with + first. &
                ' then joins it to DateTime.Now and vbNewLine, turning the date into text in the
                ' current culture's format.
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "A1"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "A2"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "A3"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "A4"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "A5"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            ' Pins with a second name keep it after a space, as in "D0 RX", and the whole string,
            ' suffix included, goes into the log.
            Case "D0 RX"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D1 TX"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D2"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D3~"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D4"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D5~"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D6~"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D7"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D8"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D9~"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D10~"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D11~"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D12"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            ' This is the last case in this list. A pin added to ComboBox1 needs a matching Case
            ' here and in Button4_Click, or clicks for it log nothing.
            Case "D13"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
        End Select

    End Sub

    ''' <summary>
    ''' OFF counterpart of Button3_Click for ComboBox1. It has the same 20 labels and writes OFF in
    ''' place of ON in both the debug line and the log line. The two handlers must be edited
    ''' together so that ON and OFF cover the same pins.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' The selection is read when the button is pressed, so the pin logged is the current one,
        ' not the one used by the last ON click.
        Dim pin As String = ComboBox1.SelectedItem
        Select Case pin
            Case "A0"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "A1"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "A2"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "A3"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "A4"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "A5"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            ' This list uses "D0 RX" and "D1 TX". ComboBox2's handlers use "D0 RX0" and "D1 TX0",
            ' so a label copied from one pair of handlers to the other would not match.
            Case "D0 RX"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D1 TX"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D2"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D3~"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D4"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D5~"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D6~"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D7"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D8"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D9~"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D10~"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D11~"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D12"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D13"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
        End Select
    End Sub

    ''' <summary>
    ''' Exit menu item. The port is closed only when IsOpen reports it open; then the user is told,
    ''' and Me.Close closes this form. portStat and Label1 are left as they are because the form is
    ''' closing.
    ''' </summary>
    Private Sub CloseArduinoControllerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CloseArduinoControllerToolStripMenuItem.Click
        If SerialPort1.IsOpen Then
            SerialPort1.Close()
        End If
        MsgBox("Arduino Controller will now close")
        Me.Close()
    End Sub

    ''' <summary>
    ''' Frees the port and then starts the external command tool. The port is closed and the label
    ''' set to closed before launch, because a Windows COM port allows only one open handle and the
    ''' tool needs to open it itself. Nothing here reopens the port when the tool exits.
    ''' </summary>
    Private Sub ArduinocmdToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ArduinocmdToolStripMenuItem.Click
        SerialPort1.Close()
        portStat = False
        status()

        ' The executable is chosen by checking the Program Files path. If that file is absent, the
        ' (x86) copy is started without its own existence check. If neither file is there,
        ' Process.Start throws and the log line below is not written.
        If Not File.Exists("C:\Program Files\Valmevex Games\Arduino Control\arduinocmd.exe") Then
            Process.Start("C:\Program Files (x86)\Valmevex Games\Arduino Control\arduinocmd.exe")
        Else
            Process.Start("C:\Program Files\Valmevex Games\Arduino Control\arduinocmd.exe")
        End If

        ' Process.Start returns as soon as the process is launched, so this line is logged without
        ' waiting for the tool to finish.
        Output.AppendText(DateTime.Now & ":  Arduino CMD was started." & vbNewLine)

    End Sub

    ''' <summary>
    ''' browser is another form of the program, shown through its default instance. Show is
    ''' modeless, so this form stays usable while the other window is open.
    ''' </summary>
    Private Sub WebBrowserToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WebBrowserToolStripMenuItem.Click
        browser.Show()
        Output.AppendText(DateTime.Now & ":  Web Browser was started." & vbNewLine)
    End Sub

    ''' <summary>
    ''' Starts the IDE with the same Program Files, then (x86), check as the command tool. Unlike
    ''' that handler, it does not touch SerialPort1 or portStat, so an open port stays open.
    ''' </summary>
    Private Sub ArduinoIDEToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ArduinoIDEToolStripMenuItem.Click

        If Not File.Exists("C:\Program Files\Valmevex Games\Arduino Control\Arduino IDE\arduino.exe") Then
            Process.Start("C:\Program Files (x86)\Valmevex Games\Arduino Control\Arduino IDE\arduino.exe")
        Else
            Process.Start("C:\Program Files\Valmevex Games\Arduino Control\Arduino IDE\arduino.exe")
        End If

        Output.AppendText(DateTime.Now & ":  The Arduino IDE was started." & vbNewLine)
    End Sub

    ''' <summary>
    ''' Paints Label1 from portStat: red with "Port Closed" for False, lime with "Port Opened" for
    ''' True. portStat is a Boolean, so one of the two branches always runs. It sets control
    ''' properties and must run on the UI thread; every caller here is the constructor or a UI event
    ''' handler.
    ''' </summary>
    Private Sub status()
        If portStat = False Then
            Label1.BackColor = Color.Red
            Label1.Text = "Port Closed"
        ElseIf portStat = True Then
            Label1.BackColor = Color.Lime
            Label1.Text = "Port Opened"
        End If
    End Sub

    ''' <summary>
    ''' Save Output Log menu item. It sets the dialog's starting folder and default file name, logs
    ''' the save and shows the dialog; SaveFileDialog1_FileOk does the actual writing.
    ''' </summary>
    Private Sub SaveOutputLogToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveOutputLogToolStripMenuItem.Click
        ' DateTime.Today has a zero time part, so the CStr conversion below gives the date alone
        ' with no time. A culture that writes M/d/yyyy yields M-d-yyyy after the replace.
        Dim nowDate = DateTime.Today
        ' methods.Is64Bit chooses between the Logs folder under Program Files (x86) and the one
        ' under Program Files. It is called once for each branch test, and the two tests are
        ' opposites, so exactly one folder is set as long as both calls return the same answer.
        If methods.Is64Bit() Then
            SaveFileDialog1.InitialDirectory = "C:\Program Files (x86)\Valmevex Games\Arduino Control\Logs"
            Debug.WriteLine("Is 64 Bit OS")
        ElseIf Not methods.Is64Bit() Then
            SaveFileDialog1.InitialDirectory = "C:\Program Files\Valmevex Games\Arduino Control\Logs"
            Debug.WriteLine("Is not 64 Bit OS")
        End If
        ' This line is added before the dialog opens, so it is part of Output.Text when FileOk
        ' writes the file and appears in the saved log. It also stays in the log if the user
        ' cancels.
        Output.AppendText(DateTime.Now & ":  Arduino Controller's LOG will now be saved." & vbNewLine)
        ' Today's date, converted to text by VB's run-time date conversion, is offered as the file
        ' name, with any "/" date separator made "-" so that it is not read as a folder. The dialog's
        ' "*.log" filter supplies the extension.
        SaveFileDialog1.FileName = CStr(nowDate).Replace("/", "-")
        ' ShowDialog is modal. When the user confirms a name, FileOk is raised before ShowDialog
        ' returns, so the file is already written when this call completes. The returned
        ' DialogResult is not used because FileOk does the work.
        SaveFileDialog1.ShowDialog()

    End Sub

    ''' <summary>
    ''' Writes the whole Output text box to the chosen path. FileOk is raised only after the dialog
    ''' accepts the name, so FileName here is the final path, including any extension added from the
    ''' filter.
    ''' </summary>
    Private Sub SaveFileDialog1_FileOk(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        Dim fileWriter As StreamWriter
        ' This StreamWriter constructor creates the file or truncates an existing one. Saving
        ' under an old name replaces that log instead of appending to it, and the text is written
        ' as UTF-8.
        fileWriter = New StreamWriter(SaveFileDialog1.FileName)
        fileWriter.Write(Output.Text)
        ' Close flushes the buffered text to disk and releases the file handle. Without it the
        ' file could be left incomplete and locked.
        fileWriter.Close()
    End Sub

    ''' <summary>
    ''' log_viewer here and file_browser below are other forms of the program, shown through their
    ''' default instances. Each click logs a line even if the window was already open.
    ''' </summary>
    Private Sub LogViewerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LogViewerToolStripMenuItem.Click

        log_viewer.Show()
        Output.AppendText(DateTime.Now & ":  Log Viewer was started." & vbNewLine)
    End Sub

    Private Sub SDFileBrowserToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SDFileBrowserToolStripMenuItem.Click
        file_browser.Show()
        Output.AppendText(DateTime.Now & ":  SD File Browser was started." & vbNewLine)
    End Sub

    ''' <summary>
    ''' ON button for ComboBox2, a longer pin list: A0 to A15, then D0 to D53, 70 labels in all.
    ''' Like Button3_Click, it only writes debug and log lines. The log text has the same form for
    ''' both lists, so a shared label such as "D3~" does not show which list it came from.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ' Read from ComboBox2, not ComboBox1. The two lists are independent, and each ON and OFF
        ' pair of handlers reads only its own list.
        Dim pin As String = ComboBox2.SelectedItem

        Select Case pin

            Case "A0"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "A1"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "A2"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "A3"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "A4"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "A5"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            ' Button3_Click and Button4_Click have no cases from A6 upward, so these labels work
            ' only through ComboBox2.
            Case "A6"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "A7"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "A8"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "A9"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "A10"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "A11"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "A12"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "A13"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "A14"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "A15"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)


            ' The digital labels here differ from ComboBox1's. The serial pins carry a channel
            ' digit, as in "D0 RX0", and every label from D2 to D13 ends in "~".
            Case "D0 RX0"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D1 TX0"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D2~"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D3~"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D4~"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D5~"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D6~"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D7~"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D8~"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D9~"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D10~"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D11~"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D12~"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D13~"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            ' From D14 to D21, each label has a second name after a space, such as "D14 TX3" or
            ' "D20 SDA". The whole string, space included, must match the list item.
            Case "D14 TX3"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D15 RX3"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D16 TX2"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D17 RX2"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D18 TX1"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D19 RX1"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D20 SDA"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D21 SCL"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            ' From D22 to D53, the labels are the plain pin number with no suffix.
            Case "D22"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D23"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D24"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D25"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D26"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D27"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D28"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D29"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D30"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D31"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D32"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D33"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D34"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D35"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D36"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D37"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D38"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D39"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D40"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D41"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D42"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D43"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D44"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D45"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D46"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D47"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D48"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D49"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D50"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D51"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D52"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)
            Case "D53"
                Debug.WriteLine("Pin: " + pin + " was turned ON")
                ' This is the last ON case for ComboBox2. A pin added to that list needs a case
                ' here and another in Button6_Click.
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned ON." & vbNewLine)

        End Select
    End Sub

    ''' <summary>
    ''' OFF counterpart of Button5_Click. It has the same 70 labels in the same order, and each
    ''' writes "was turned OFF." for the pin selected in ComboBox2.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        ' With nothing selected, pin is Nothing and matches no label, so the click writes nothing.
        Dim pin As String = ComboBox2.SelectedItem
        Select Case pin

            Case "A0"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "A1"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "A2"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "A3"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "A4"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "A5"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "A6"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "A7"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "A8"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "A9"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "A10"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "A11"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "A12"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "A13"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "A14"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "A15"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)


            ' These digital labels are the same as in Button5_Click. A change to any one of them
            ' must be made in both handlers, or ON and OFF would cover different pins.
            Case "D0 RX0"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D1 TX0"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D2~"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D3~"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D4~"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D5~"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D6~"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D7~"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D8~"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D9~"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D10~"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D11~"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D12~"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D13~"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            ' D14 to D19 are labelled with TX or RX and a channel digit, with TX and RX
            ' alternating and the channel counting down from 3 to 1.
            Case "D14 TX3"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D15 RX3"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D16 TX2"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D17 RX2"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D18 TX1"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D19 RX1"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D20 SDA"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D21 SCL"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D22"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D23"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D24"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D25"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D26"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D27"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D28"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D29"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D30"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D31"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D32"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D33"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D34"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D35"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D36"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D37"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D38"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D39"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D40"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D41"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D42"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D43"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D44"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D45"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D46"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D47"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D48"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D49"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D50"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D51"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            Case "D52"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
            ' This is the last case. Any pin text outside these labels falls through to End Select
            ' with no effect.
            Case "D53"
                Debug.WriteLine("Pin: " + pin + " was turned OFF")
                Output.AppendText(DateTime.Now & ":  Pin " + "'" + pin + "'" + " was turned OFF." & vbNewLine)
        End Select
    End Sub
End Class
