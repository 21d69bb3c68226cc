Imports System.Collections.Concurrent
Imports System.Diagnostics
Imports System.Runtime.ExceptionServices
Imports System.Text

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Runs the program's forms on one thread of their own, as Windows Forms wants it, and waits on it.
Friend Module Ui

    ' Shows a new main form, runs body on its thread and closes the form.
    Sub OnForm(body As Action(Of SARComm))
        OnUiThread(Sub()
                       Using form As New SARComm()
                           form.Show()
                           Application.DoEvents()
                           body(form)
                       End Using
                   End Sub)
    End Sub

    ' Starts the program as its own start does (My.Application) and runs body on the main form once
    ' it is shown; body ends the program.
    Sub OnProgram(body As Action(Of SARComm))
        OnUiThread(Sub()
                       Dim failure As Exception = Nothing
                       Dim poll As New System.Windows.Forms.Timer With {.Interval = 100}
                       AddHandler poll.Tick, Sub()
                                                 Dim form As SARComm = Application.OpenForms.OfType(Of SARComm)().FirstOrDefault()
                                                 If form Is Nothing OrElse Not form.Visible Then Return
                                                 poll.Stop()
                                                 Try
                                                     body(form)
                                                 Catch ex As Exception
                                                     failure = ex
                                                     form.Close()
                                                 End Try
                                             End Sub
                       poll.Start()
                       Global.SAR_CommVS.My.MyApplication.Main(New String() {})
                       poll.Dispose()
                       If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
                   End Sub)
    End Sub

    ' Mono's Windows Forms posts the BackgroundWorker's completion to the first thread that made a
    ' control, so every form of the tests lives on one thread.
    Private ReadOnly work As New BlockingCollection(Of Action)
    Private ReadOnly uiThread As Thread = StartUiThread()

    Private Function StartUiThread() As Thread
        Dim thread As New Thread(Sub()
                                     For Each action As Action In work.GetConsumingEnumerable()
                                         action()
                                     Next
                                 End Sub) With {.IsBackground = True}
        thread.SetApartmentState(ApartmentState.STA)
        thread.Start()
        Return thread
    End Function

    Private Sub OnUiThread(body As Action)
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim()
        work.Add(Sub()
                     Try
                         body()
                     Catch ex As Exception
                         failure = ex
                     Finally
                         done.Set()
                     End Try
                 End Sub)
        Assert.True(done.Wait(60000), "The form's thread did not end its work.")
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ' Pumps the form's messages until condition holds.
    Sub PumpUntil(condition As Func(Of Boolean), Optional timeoutMs As Integer = 15000)
        Dim watch As Stopwatch = Stopwatch.StartNew()
        While Not condition()
            If watch.ElapsedMilliseconds > timeoutMs Then Throw New TimeoutException("Condition not met in time.")
            Application.DoEvents()
            Thread.Sleep(10)
        End While
    End Sub

    ' Puts lines into the script box and clicks RUN SCRIPT; the event is set when the run's work ends.
    Function StartScript(form As SARComm, lines As String()) As ManualResetEventSlim
        Dim ended As New ManualResetEventSlim()
        AddHandler form.BackgroundWorker2.DoWork, Sub() ended.Set()
        form.tbxScript.Text = String.Join(vbLf, lines)
        form.btnRunScript.PerformClick()
        Return ended
    End Function

    ' Waits for the run's work to end, then lets the run complete. While the worker thread changes and
    ' paints the form's controls, this thread leaves them alone: Mono's controls are not safe to paint
    ' from two threads at once, and Mono drops a timer started on a thread that has no message queue,
    ' which the worker gets when it paints the Current command box itself.
    Sub WaitForRun(form As SARComm, ended As ManualResetEventSlim)
        Assert.True(ended.Wait(15000), "The run did not end.")
        PumpUntil(Function() Not form.BackgroundWorker2.IsBusy AndAlso form.btnRunScript.Enabled)
    End Sub

    ' Runs the script as RUN SCRIPT does and waits for the run to end.
    Sub RunScript(form As SARComm, ParamArray lines As String())
        WaitForRun(form, StartScript(form, lines))
    End Sub

    ' Clicks a menu item whose dialog is answered with file.
    Sub ChooseFile(item As ToolStripMenuItem, file As String)
        Using New DialogAnswerer(file)
            item.PerformClick()
        End Using
    End Sub

    ' Sets the seven controls, in the order of a settings file.
    Sub SetControls(form As SARComm, rr As Decimal, fl As Decimal, ie As Decimal, pp As Decimal, ps As Decimal, sf As Decimal, sr As Decimal)
        form.updnRR.Value = rr
        form.updnFL.Value = fl
        form.updnIE.Value = ie
        form.updnPP.Value = pp
        form.updnPS.Value = ps
        form.updnSF.Value = sf
        form.updnSR.Value = sr
    End Sub

    ' The seven settings in the order of a settings file: RR, FL, IE, PP, PS, SF, SR.
    Function Settings(form As SARComm) As Decimal()
        Return {form.updnRR.Value, form.updnFL.Value, form.updnIE.Value, form.updnPP.Value, form.updnPS.Value, form.updnSF.Value, form.updnSR.Value}
    End Function

    Function TempFile(extension As String) As String
        Return Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & extension)
    End Function

End Module

' Answers the file dialogs and message boxes that the form opens, as a user would: types the file
' name into a file dialog and clicks its Save or Open button, and clicks OK on a message box. It
' looks from a timer thread and acts on each dialog's own thread, whichever thread shows it.
Friend Class DialogAnswerer
    Implements IDisposable

    Private ReadOnly poll As System.Threading.Timer
    Private ReadOnly answered As New List(Of Form)

    Sub New(fileName As String)
        poll = New System.Threading.Timer(Sub(state) Answer(fileName), Nothing, 100, 100)
    End Sub

    ReadOnly Property Count As Integer
        Get
            SyncLock answered
                Return answered.Count
            End SyncLock
        End Get
    End Property

    Private Sub Answer(fileName As String)
        SyncLock answered
            For Each dialog As Form In Application.OpenForms.Cast(Of Form)().ToList()
                If TypeOf dialog Is SARComm OrElse answered.Contains(dialog) OrElse Not dialog.Visible Then Continue For
                Dim controls As IEnumerable(Of Control) = dialog.Controls.Cast(Of Control)()
                Dim nameBox As ComboBox = controls.OfType(Of ComboBox)().FirstOrDefault(
                    Function(box) box.GetType() Is GetType(ComboBox) AndAlso box.DropDownStyle = ComboBoxStyle.DropDown)
                Dim button As Button = controls.OfType(Of Button)().First(Function(b) {"Save", "Open", "OK"}.Contains(b.Text))
                answered.Add(dialog)
                dialog.BeginInvoke(New MethodInvoker(Sub()
                                                         If nameBox IsNot Nothing Then nameBox.Text = fileName
                                                         button.PerformClick()
                                                     End Sub))
            Next
        End SyncLock
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        poll.Dispose()
    End Sub

End Class

' The serial cable and the ventilator's end of it: a pty pair made by socat. The test reads what
' the program sends and, when Reply is set, answers each GS with it.
Friend Class SerialLine
    Implements IDisposable

    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
    Private ReadOnly socat As Process
    Private ReadOnly farEnd As FileStream
    Private ReadOnly received As New StringBuilder()
    Public Property Reply As String

    Sub New()
        Directory.CreateDirectory(folder)
        socat = Process.Start(New ProcessStartInfo("socat",
            $"-d -d pty,raw,echo=0,link={ProgramEnd} pty,raw,echo=0,link={folder}/ventilator") With {
            .UseShellExecute = False, .RedirectStandardError = True})
        ' Both ends are raw only once socat says that it is ready.
        Dim log As String
        Do
            log = socat.StandardError.ReadLine()
        Loop Until log Is Nothing OrElse log.Contains("starting data transfer loop")
        farEnd = New FileStream(folder & "/ventilator", FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite, 1)
        Dim reader As New Thread(AddressOf Listen) With {.IsBackground = True}
        reader.Start()
    End Sub

    ReadOnly Property ProgramEnd As String
        Get
            Return folder & "/program"
        End Get
    End Property

    ReadOnly Property Text As String
        Get
            SyncLock received
                Return received.ToString()
            End SyncLock
        End Get
    End Property

    Private Sub Listen()
        Try
            Do
                Dim b As Integer = farEnd.ReadByte()
                If b < 0 Then Exit Do
                Dim soFar As String
                SyncLock received
                    received.Append(ChrW(b))
                    soFar = received.ToString()
                End SyncLock
                If Reply IsNot Nothing AndAlso soFar.EndsWith("GS") Then
                    Thread.Sleep(10) ' a ventilator takes a moment to answer
                    Dim bytes As Byte() = Encoding.ASCII.GetBytes(Reply)
                    farEnd.Write(bytes, 0, bytes.Length)
                    farEnd.Flush()
                End If
            Loop
        Catch ex As IOException
            ' The line was closed.
        End Try
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        If Not socat.HasExited Then socat.Kill()
        socat.WaitForExit()
        farEnd.Dispose()
        Directory.Delete(folder, True)
    End Sub

End Class
