Imports System.ComponentModel
Imports System.IO
Imports System.Threading
Public Class SARComm

    Private Instring As String
    Private OutputString As String

    Private counter As Long
    Private Temp As String
    Private dataFileName
    Private hLogFile As Integer

#Region " Vent settings program 'global' variables "
    'These variables are here to allow them to be visible/accessible
    'to many of the subprograms 'globally'
    Private MixNo As Integer
    Private sHour As Integer
    Private sMin As Integer
    Private sSec As Integer
    Private xb As Boolean
    Private yb As Boolean
    Private zb As Boolean
    Private flgStop As Boolean
    Private later, right_now
    Private leds() As Button
    Private stepboxes() As TextBox
    Private stepcombos() As ComboBox

    Private seconds_count As Long
    'Integer values for simulated timed events (seconds, milliseconds)

    Private btnExitClicked As Boolean = False

    Private end_seconds As Boolean
    Private end_milliseconds As Boolean

#End Region
#Region "Vent settings global code variables"
    Public stop_script As Boolean = False
    Private steps_completed As Integer = 0
    Private addLC As Boolean
    Private addRC As Boolean
    Private killTimer As Boolean = False
#End Region


    'General vent control settings
    Private Rate, Flow As Integer    'Breaths per minute, mL/min'
    Private IERatio As Integer
    Private PeakPres, SighPres As Integer
    Private SighFreq, SighPct As Integer
    Private Waitm, WaitS As Integer
    Private ScriptText As String
    Private length As Integer
    Private spBuffer As String = ""
    Private comBuffer As String = ""
    Private numBytes As Integer

    'This routine occurs whenever this program is loaded, to initialize settings
    Private Sub SARComm_Load(ByVal sender As System.Object,
                             ByVal e As System.EventArgs) Handles MyBase.Load

        On Error Resume Next
        BackgroundWorker2.WorkerSupportsCancellation = True
        BackgroundWorker2.WorkerReportsProgress = True

        AddHandler MSComm1.DataReceived, AddressOf MSComm1_DataReceived
        ' DoWork reads and writes tbxScript, tbxOutput, the leds and the run buttons directly from
        ' the worker thread. With this check on, each of those accesses would throw
        ' InvalidOperationException.
        Control.CheckForIllegalCrossThreadCalls = False

        ' Get a list of serial port names.
        GetSerialPortNames()

    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' This kills the program.

        btnExitClicked = True
        secTimer.Stop()
        secTimer.Enabled = False
        msTimer.Enabled = False
        MSComm1.Close()
        Me.Close()
    End Sub

    Sub GetSerialPortNames()
        ' Get available COM ports
        For Each sp As String In My.Computer.Ports.SerialPortNames
            comboPort.Items.Add(sp)
            ' Selects the first port found. With no ports the box stays empty, and every later
            ' port open fails with a message.
            comboPort.SelectedIndex = 0
        Next
    End Sub

    Private Sub btnReadSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReadSettings.Click
        Dim buffer_array() As String

        'Instructs the ventilator to send all current settings
        ' Open the VCOM port if it is not open.
        If MSComm1.IsOpen = False Then
            ' Set the properties of the VComm control.
            Try
                ' Tell the control which serial port to use.
                MSComm1.PortName = comboPort.Text
                ' Start reading data from the port.
                MSComm1.Open()
            Catch ex As Exception
                ' Display any error.
                MessageBox.Show(ex.Message)
                ' Exit the procedure.
                Exit Sub
            End Try
        End If
        ' Drops stale bytes so that ReadExisting below sees only the reply to this GS.
        MSComm1.DiscardInBuffer()
        MSComm1.Write("GS")
        System.Console.WriteLine("Sending GS")
        delay(50)


        ' Only what arrived within the 50 ms wait is read here; if nothing did, GS goes once more.
        comBuffer = MSComm1.ReadExisting
        length = comBuffer.Length
        Console.Write(length)
        Console.Write(ControlChars.CrLf)
        Console.WriteLine(comBuffer)
        ' test if buffer size consistent.
        If length < 1 Then
            MSComm1.Write("GS")
            delay(50)
            comBuffer = MSComm1.ReadExisting
            length = comBuffer.Length
        End If

        ' Recording the appropriate values, if there are enough characters...
        If length >= 27 Then
            ' message appears valid.  Now, parse the string
            buffer_array = comBuffer.Split(",")
            ' Reply fields come in the order RR, FL, PP, PS, IE, SF, SR, which is the same order
            ' btnWriteSettings sends them.
            Rate = Val(buffer_array(0))
            Flow = Val(buffer_array(1))
            PeakPres = Val(buffer_array(2))
            SighPres = Val(buffer_array(3))
            IERatio = Val(buffer_array(4))
            SighFreq = Val(buffer_array(5))
            SighPct = Val(buffer_array(6))
            ' Each control throws ArgumentOutOfRangeException for values outside its designer
            ' range: RR 5–200, FL 10–1000, PP and PS 0–500, IE 10–90, SF 0–255, SR 100–999.
            updnRR.Value = Rate
            updnFL.Value = Flow
            updnPP.Value = PeakPres
            updnPS.Value = SighPres
            updnIE.Value = IERatio
            updnSF.Value = SighFreq
            updnSR.Value = SighPct
            led3.BackColor = Color.Blue
            delay(100)
            led3.BackColor = System.Windows.Forms.Control.DefaultBackColor
        End If


    End Sub

    Private Sub MSComm1_DataReceived(sender As Object, e As IO.Ports.SerialDataReceivedEventArgs) Handles MSComm1.DataReceived
    End Sub

    Private Sub btnWriteSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWriteSettings.Click
        'Sends the current settings to the ventilator

        ' Open the VCOM port if it is not open.
        If MSComm1.IsOpen = False Then
            ' Set the properties of the VComm control.
            Try
                ' Tell the control which serial port to use.
                MSComm1.PortName = comboPort.Text
                ' Start reading data from the port.
                MSComm1.Open()
            Catch ex As Exception
                ' Display any error.
                MessageBox.Show(ex.Message)
                ' Exit the procedure.
                Exit Sub
            End Try
        End If

        delay(30)
        ' With the default values the frame is IS055,0300,120,150,40,100,200. The control ranges
        ' keep every field at its padded width, so the frame length is always the same.
        MSComm1.Write("IS")
        MSComm1.Write(Format(updnRR.Value, "000") + ",")
        MSComm1.Write(Format(updnFL.Value, "0000") + ",")
        MSComm1.Write(Format(updnPP.Value, "000") + ",")
        MSComm1.Write(Format(updnPS.Value, "000") + ",")
        MSComm1.Write(Format(updnIE.Value, "00") + ",")
        MSComm1.Write(Format(updnSF.Value, "000") + ",")
        MSComm1.Write(Format(updnSR.Value, "000"))

        led4.BackColor = Color.Green
        delay(100)
        led4.BackColor = System.Windows.Forms.Control.DefaultBackColor
    End Sub

    Private Sub SaveSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveSettingsToolStripMenuItem.Click
        On Error Resume Next
        Dim fp As StreamWriter
        sFile.FileName = "Save as..."
        sFile.Filter = "(*vcfg) | *.vcfg"
        sFile.CreatePrompt = True
        sFile.OverwritePrompt = True
        If sFile.ShowDialog() <> DialogResult.OK Then
            Exit Sub
        End If
        ' The file order is RR, FL, IE, PP, PS, SF, SR, which differs from the serial order.
        ' LoadSettings reads in this same order, so change both together.
        fp = New StreamWriter(sFile.FileName)
        If Err.Number <> 0 Then
            MessageBox.Show(Err.Description)
            Exit Sub
        End If
        fp.Write(updnRR.Value & ControlChars.Lf & ControlChars.Cr)
        fp.Write(updnFL.Value & ControlChars.Lf & ControlChars.Cr)
        fp.Write(updnIE.Value & ControlChars.Lf & ControlChars.Cr)
        fp.Write(updnPP.Value & ControlChars.Lf & ControlChars.Cr)
        fp.Write(updnPS.Value & ControlChars.Lf & ControlChars.Cr)
        fp.Write(updnSF.Value & ControlChars.Lf & ControlChars.Cr)
        fp.Write(updnSR.Value)
        fp.Close()

        'This dropdown option will save the current settings to a specific
        'settings file

        'Launch file save dialog, set file name.  

        'Output settings to file.

    End Sub

    Private Sub LoadSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadSettingsToolStripMenuItem.Click
        On Error Resume Next
        Dim fileOpenDialog As New OpenFileDialog
        Dim dataFile As String
        With fileOpenDialog
            .Filter = "Script Files (*.vcfg)|*.vcfg"
            .Title = "Load Settings File"
        End With
        If fileOpenDialog.ShowDialog() = DialogResult.OK Then
            dataFile = fileOpenDialog.FileName
            FileOpen(1, dataFile, OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)
            Input(1, Rate)
            Input(1, Flow)
            Input(1, IERatio)
            Input(1, PeakPres)
            Input(1, SighPres)
            Input(1, SighFreq)
            Input(1, SighPct)
            FileClose(1)
            ' A file that cannot be opened or read loads nothing.
            If Err.Number <> 0 Then
                MessageBox.Show(Err.Description)
                Exit Sub
            End If
            ' Under On Error Resume Next, an out-of-range value leaves that control unchanged and
            ' the remaining values still load.
            updnRR.Value = Rate
            updnFL.Value = Flow
            updnIE.Value = IERatio
            updnPP.Value = PeakPres
            updnPS.Value = SighPres
            updnSF.Value = SighFreq
            updnSR.Value = SighPct

            lblConfigFile.Text = "Configuration file:  " & Path.GetFileName(dataFile)

        End If
    End Sub


    Private Sub btnClearScript_Click(sender As Object, e As EventArgs) Handles btnClearScript.Click
        ' Kills the contents of the tbxScript box.
        tbxScript.Text = ""
        ScriptText = ""
    End Sub

    Private Sub BackgroundWorker2_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker2.ProgressChanged
        ' Not using the progress changed portion of background worker, maybe later, though.
    End Sub

    Private Sub BackgroundWorker2_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorker2.RunWorkerCompleted
        ' Runs whenever DoWork ends, whether by finishing, END, Stop, a syntax error or an
        ' exception, restores the buttons and lets the waits work again after a Stop.
        btnRunScript.Enabled = True
        btnStopScript.Enabled = False
        btnReadSettings.Enabled = True
        btnWriteSettings.Enabled = True
        killTimer = False
    End Sub

    Private Sub chbxAddRC_CheckedChanged(sender As Object, e As EventArgs) Handles chbxAddRC.CheckedChanged
        addRC = Not addRC
    End Sub

    Private Sub chbxAddLC_CheckedChanged(sender As Object, e As EventArgs) Handles chbxAddLC.CheckedChanged
        addLC = Not addLC
    End Sub

    ' The script execution loop
    Private Sub BackgroundWorker2_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker2.DoWork

        Dim row As Integer
        Dim command As String = ""
        Dim pass As Integer
        Dim loops As Integer
        Dim last_row As Integer
        Dim length As Integer

        Dim script_lines() As String
        Dim n As Integer
        Dim jump_flag As Boolean = False
        Dim stop_line As Integer

        If tbxScript.TextLength = 0 Then
            Exit Sub
        End If

        ' This appends to the box itself, so every run adds one more line break to the script.
        tbxScript.Text = tbxScript.Text + ControlChars.NewLine

        ' Splitting on CR and LF separately turns each CRLF into an extra empty entry. Empty
        ' entries reach Send_Command, which writes nothing for them.
        script_lines = tbxScript.Text.Split(ControlChars.NewLine.ToCharArray())
        n = script_lines.Length

        ' A Stop sets killTimer so that the current wait ends at once; RunWorkerCompleted clears it.
        killTimer = False
        ' Default to one iteration in case loop isn't defined.
        loops = 1
        ' This pass checks every line, including those below an RN line, before anything is sent.
        ' A syntax error therefore stops the run before RC goes out.
        For row = 0 To (n - 1)

            ' An RN line takes up to three digits as the repeat count: RN010 gives 10 passes, and
            ' RN alone gives 0, so no rows run but RC and LC are still sent. Only the rows above
            ' the RN line are repeated; it and everything below it are never sent. If there are
            ' several RN lines, the last one decides.
            If Mid(script_lines(row), 1, 1) = "R" Or Mid(script_lines(row), 1, 1) = "r" Then
                If Mid(script_lines(row), 2, 1) = "N" Or Mid(script_lines(row), 2, 1) = "n" Then
                    'This branch allows for "RNn" type script loop defined
                    loops = Val(Mid(script_lines(row), 3, 3))
                    jump_flag = True
                    stop_line = row - 1
                End If
            End If

            ' Setting lines must have these exact lengths: RR, PP, PS, SF and SR take 5 characters
            ' (RR055), FL takes 6 (FL0300) and IE takes 4 (IE40). Trailing spaces count toward the
            ' length.
            If Mid(script_lines(row), 1, 1) = "R" Or Mid(script_lines(row), 1, 1) = "r" Then
                If Mid(script_lines(row), 2, 1) = "R" Or Mid(script_lines(row), 2, 1) = "r" Then
                    If Not script_lines(row).Length = 5 Then
                        MessageBox.Show("Syntax error: " & script_lines(row))
                        Exit Sub
                    End If
                End If
            End If
            If Mid(script_lines(row), 1, 1) = "F" Or Mid(script_lines(row), 1, 1) = "f" Then
                If Mid(script_lines(row), 2, 1) = "L" Or Mid(script_lines(row), 2, 1) = "l" Then
                    If Not script_lines(row).Length = 6 Then
                        MessageBox.Show("Syntax error: " & script_lines(row))
                        Exit Sub
                    End If
                End If
            End If
            If Mid(script_lines(row), 1, 1) = "I" Or Mid(script_lines(row), 1, 1) = "i" Then
                If Mid(script_lines(row), 2, 1) = "E" Or Mid(script_lines(row), 2, 1) = "e" Then
                    If Not script_lines(row).Length = 4 Then
                        MessageBox.Show("Syntax error: " & script_lines(row))
                        Exit Sub
                    End If
                End If
            End If
            If Mid(script_lines(row), 1, 1) = "P" Or Mid(script_lines(row), 1, 1) = "p" Then
                If Mid(script_lines(row), 2, 1) = "P" Or Mid(script_lines(row), 2, 1) = "p" Then
                    If Not script_lines(row).Length = 5 Then
                        MessageBox.Show("Syntax error: " & script_lines(row))
                        Exit Sub
                    End If
                End If
            End If
            If Mid(script_lines(row), 1, 1) = "P" Or Mid(script_lines(row), 1, 1) = "p" Then
                If Mid(script_lines(row), 2, 1) = "S" Or Mid(script_lines(row), 2, 1) = "s" Then
                    If Not script_lines(row).Length = 5 Then
                        MessageBox.Show("Syntax error: " & script_lines(row))
                        Exit Sub
                    End If
                End If
            End If
            If Mid(script_lines(row), 1, 1) = "S" Or Mid(script_lines(row), 1, 1) = "s" Then
                If Mid(script_lines(row), 2, 1) = "F" Or Mid(script_lines(row), 2, 1) = "f" Then
                    If Not script_lines(row).Length = 5 Then
                        MessageBox.Show("Syntax error: " & script_lines(row))
                        Exit Sub
                    End If
                End If
            End If
            If Mid(script_lines(row), 1, 1) = "S" Or Mid(script_lines(row), 1, 1) = "s" Then
                If Mid(script_lines(row), 2, 1) = "R" Or Mid(script_lines(row), 2, 1) = "r" Then
                    If Not script_lines(row).Length = 5 Then
                        MessageBox.Show("Syntax error: " & script_lines(row))
                        Exit Sub
                    End If
                End If
            End If
        Next

        If (jump_flag = True) Then
            last_row = stop_line
        Else
            last_row = n - 1
        End If

        If chbxAddRC.Checked = True Then
            ' RC and LC are the only commands sent with a trailing carriage return. Script lines
            ' go out exactly as typed.
            Send_Command("RC" & ControlChars.Cr)
        End If
        ' Do it this many times...
        For pass = 1 To loops
            For row = 0 To last_row
                ' Cancellation of background worker before sending next instruction.
                If BackgroundWorker2.CancellationPending = True Then
                    btnRunScript.Enabled = True
                    btnStopScript_Click(sender, New System.EventArgs)
                    tbxOutput.Text = ""
                    led2.Text = "1"
                    Exit For
                End If
                command = script_lines(row)
                tbxOutput.Text = command
                tbxOutput.Refresh()
                length = Len(command)
                led1.BackColor = Color.Red
                delay(50)
                led1.BackColor = System.Windows.Forms.Control.DefaultBackColor
                ' Lines starting with "/" are comments and are never sent. END, WM and WS are
                ' matched only in all upper or all lower case, while the syntax check above
                ' accepts mixed case.
                If Strings.Left(command, 1) <> "/" Then
                    If length = 2 Then
                        Send_Command(command)
                        delay(10)
                    End If
                    ' END leaves DoWork directly, skipping the remaining passes and the closing
                    ' LC. A Stop instead falls through to the LC step.
                    If Strings.Left(command, 3) = "END" Or Strings.Left(command, 3) = "end" Then
                        Exit Sub
                    End If
                    If Strings.Left(command, 2) = "WM" Or Strings.Left(command, 2) = "wm" Then
                        ' WM reads up to four digits as milliseconds: WM1500 waits 1.5 s, and
                        ' WM15000 reads only 1500.
                        delay(Val(Mid(command, 3, 4)))
                    ElseIf Strings.Left(command, 2) = "WS" Or Strings.Left(command, 2) = "ws" Then
                        ' WS reads up to four digits as seconds, so the longest wait is WS9999,
                        ' which is 9,999,000 ms and fits an Integer.
                        S_delay(Val(Mid(command, 3, 4)))
                    Else
                        ' Two-character lines went out above.
                        If command IsNot Nothing And length <> 2 Then
                            Send_Command(command)
                            delay(10)   ' This could probably be removed to improve efficiency. Commands are sent slowly as is.
                        End If
                    End If
                End If
            Next
            'If this CancelAsync is removed, bad stuff happens and the program crashes.  Leave it here.

            If BackgroundWorker2.CancellationPending = True Then
                btnRunScript.Enabled = True
                btnStopScript_Click(sender, New System.EventArgs)
                led2.Text = "1"
                Exit For
            End If

            led2.BackColor = Color.Green
            delay(100)
            led2.BackColor = System.Windows.Forms.Control.DefaultBackColor
            led2.Text = pass
            led2.Refresh()

        Next

        ' LC is sent after a finished run and after a Stop, but not after END or a syntax error.
        If chbxAddLC.Checked = True Then
            Send_Command("LC" & ControlChars.Cr)
        End If
    End Sub

    Private Sub btnRunScript_Click(sender As Object, e As EventArgs) Handles btnRunScript.Click
        ' Commence Background Polling
        If Not BackgroundWorker2.IsBusy Then
            ' The IsBusy check stops a second click from starting a second run while one is
            ' active. Read and Write settings share the port and the timers with the run, so
            ' they wait for its end.
            BackgroundWorker2.RunWorkerAsync()
            btnRunScript.Enabled = False
            btnStopScript.Enabled = True
            btnReadSettings.Enabled = False
            btnWriteSettings.Enabled = False
        End If
    End Sub

    Private Sub btnStopScript_Click(sender As Object, e As EventArgs) Handles btnStopScript.Click
        stop_script = False
        BackgroundWorker2.CancelAsync()
        btnRunScript.Enabled = True
        btnStopScript.Enabled = False
        killTimer = True
    End Sub

    ''' <summary>
    ''' Opens the port on first use with the name in comboPort. If that fails, the message is shown,
    ''' this command is dropped and the script carries on.
    ''' </summary>
    Private Sub Send_Command(ByVal command As String)
        ' Subroutine to send commands to the vent. Should send message each time called, entire X_Y command string.


        ' Open the VCOM port if it is not open.
        If MSComm1.IsOpen = False Then
            ' Set the properties of the VComm control.
            Try
                ' Tell the control which serial port to use.
                MSComm1.PortName = comboPort.Text
                ' Start reading data from the port.
                MSComm1.Open()
            Catch ex As Exception
                ' Display any error.
                MessageBox.Show(ex.Message)
                ' Exit the procedure.
                Exit Sub
            End Try
        End If

        ' Checking if the command is an empty string. This would result in a write timeout on the port. If a null string, then don't send. 

        If command <> "" Then
            ' send command to the port
            MSComm1.Write(command)
        End If

    End Sub

    'This option allows the current script to be saved. File name and script name are set by the user.
    Private Sub SaveScriptToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveScriptToolStripMenuItem.Click

        'Script is saved here. Saved as files with extension '.vscr'
        On Error Resume Next
        Dim fp As StreamWriter
        sFile.FileName = "Save as..."
        sFile.Filter = "(*vscr) | *.vscr"
        sFile.CreatePrompt = True
        sFile.OverwritePrompt = True
        If sFile.ShowDialog() <> DialogResult.OK Then
            Exit Sub
        End If
        fp = New StreamWriter(sFile.FileName)
        If Err.Number <> 0 Then
            MessageBox.Show(Err.Description)
            Exit Sub
        End If
        fp.Write(tbxScript.Text)
        fp.Close()

        lblScriptFile.Text = "Script file:  " & Path.GetFileName(sFile.FileName)

    End Sub

    Private Sub LoadScriptToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadScriptToolStripMenuItem.Click
        ' Loads a saved script file into the script box

        On Error Resume Next
        Dim fileOpenDialog As New OpenFileDialog
        Dim dataFile As String
        With fileOpenDialog
            .Filter = "Script Files (*.vscr)|*.vscr"
            .Title = "Load Script File"
        End With
        If fileOpenDialog.ShowDialog() = DialogResult.OK Then
            dataFile = fileOpenDialog.FileName
            Using reader As New StreamReader(dataFile, True)
                Dim line As String
                Do
                    line = reader.ReadLine()
                    If line IsNot Nothing Then
                        ' Loaded lines are appended to whatever is already in the box. Clear the
                        ' script first to replace it.
                        tbxScript.Text = tbxScript.Text & line & vbNewLine
                        tbxScript.Invalidate()
                    End If
                Loop While line IsNot Nothing
            End Using
            tbxScript.Refresh()
            lblScriptFile.Text = "Script file:  " & Path.GetFileName(dataFile)
        End If
    End Sub

    ' Subroutine to cause the computer to wait for milliseconds

    Public Sub delay(ByVal msdelay As Long)
        ' A wait under 1 ms returns at once, because a Windows Forms Timer throws
        ' ArgumentOutOfRangeException for a zero Interval. A WM line with no digits passes 0 here.
        If msdelay < 1 Then
            Exit Sub
        End If
        msTimer.Interval = msdelay
        msTimer.Start()
        Me.end_milliseconds = False
        ' Waits by pumping messages until the Tick handler sets the flag or Stop sets killTimer.
        While Me.end_milliseconds = False And killTimer = False
            Application.DoEvents()
            btnExit.Focus()
        End While
        msTimer.Enabled = False
        msTimer.Stop()
    End Sub

    ''' <summary>
    ''' Disabling the timer here makes each Start produce a single Tick.
    ''' </summary>
    Private Sub msTimer_Tick(sender As Object, e As EventArgs) Handles msTimer.Tick
        ' Signals event of milliseconds being finished
        end_milliseconds = True
        msTimer.Enabled = False
    End Sub

    Private Sub S_delay(ByVal sdelay As Integer)
        ' Loop to make computer wait for so many seconds. WS with no digits or 0 does not wait.
        If sdelay < 1 Then
            Exit Sub
        End If
        secTimer.Interval = sdelay * 1000
        secTimer.Start()
        end_seconds = False
        While Me.end_seconds = False And killTimer = False
            Application.DoEvents()
        End While
        secTimer.Enabled = False
        secTimer.Stop()
    End Sub

    Private Sub secTimer_Tick(sender As Object, e As EventArgs) Handles secTimer.Tick
        ' Signals event of seconds being finished
        end_seconds = True
        secTimer.Enabled = False
    End Sub

End Class
