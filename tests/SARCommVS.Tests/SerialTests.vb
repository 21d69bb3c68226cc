' The jobs that talk to the ventilator over the serial line, and the rules of a script run. The test
' holds the ventilator's end of the line.
Public Class SerialTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets its own pty pair, since xUnit makes a new instance of the class for each
    ''' test; Dispose tears the pair down afterwards.
    ''' </summary>
    Private ReadOnly line As New SerialLine()

    ''' <summary>
    ''' The port name is set before body runs, so any button that opens the port reaches the test's
    ''' end of the line.
    ''' </summary>
    Private Sub OnConnectedForm(body As Action(Of SARComm))
        OnForm(Sub(form)
                   form.comboPort.Text = line.ProgramEnd
                   body(form)
               End Sub)
    End Sub

    ''' <summary>
    ''' The frame carries the settings in the order RR, FL, PP, PS, IE, SF, SR, unlike the file
    ''' order in which SetControls takes them, and ends with no Cr. It is 29 characters long: IS, 21
    ''' digits and six commas.
    ''' </summary>
    <Fact>
    Public Sub WriteSettingsSendsTheFrameOfTheControls()
        OnConnectedForm(Sub(form)
                            SetControls(form, 70, 500, 35, 130, 160, 110, 250)
                            form.btnWriteSettings.PerformClick()
                            PumpUntil(Function() line.Text.Length >= 29)
                        End Sub)
        Assert.Equal("IS070,0500,130,160,35,110,250", line.Text)
    End Sub

    ''' <summary>
    ''' The reply uses frame order, so 130 and 160 land in PP and PS and 35 lands in IE. The check
    ''' follows the click with no pumping, so the controls already hold the reply when the click
    ''' returns. GS goes out without a Cr.
    ''' </summary>
    <Fact>
    Public Sub ReadSettingsSetsTheControlsFromTheReply()
        line.Reply = "070,0500,130,160,35,110,250"
        OnConnectedForm(Sub(form)
                            form.btnReadSettings.PerformClick()
                            Assert.Equal({70D, 500D, 35D, 130D, 160D, 110D, 250D}, Settings(form))
                        End Sub)
        Assert.Equal("GS", line.Text)
    End Sub

    ''' <summary>
    ''' A reply of three fields instead of seven leaves every control at its default.
    ''' </summary>
    <Fact>
    Public Sub ReadSettingsIgnoresAShortReply()
        line.Reply = "070,0500,130"
        OnConnectedForm(Sub(form)
                            form.btnReadSettings.PerformClick()
                            Assert.Equal({55D, 300D, 40D, 120D, 150D, 100D, 200D}, Settings(form))
                        End Sub)
    End Sub

    ''' <summary>
    ''' RC and LC each go out followed by a Cr. The comment line and WM0100 send nothing. RN002
    ''' sends the two setting rows above it twice in all, and IE35 below it is never sent. The
    ''' counter shows 2, and the output box shows the last row sent.
    ''' </summary>
    <Fact>
    Public Sub RunScriptSendsTheLinesAndRepeatsTheRowsAboveRN()
        OnConnectedForm(Sub(form)
                            RunScript(form, "RR070", "/ a comment", "WM0100", "FL0500", "RN002", "IE35")
                            PumpUntil(Function() line.Text.EndsWith("LC" & vbCr))
                            Assert.Equal("2", form.led2.Text)
                            Assert.Equal("FL0500", form.tbxOutput.Text)
                        End Sub)
        Assert.Equal("RC" & vbCr & "RR070FL0500RR070FL0500LC" & vbCr, line.Text)
    End Sub

    ''' <summary>
    ''' Stop comes during the WS0010 wait, so RR065 is never sent, yet LC and its Cr still follow.
    ''' SpinUntil polls the line without pumping messages, which leaves the worker's painting alone.
    ''' The whole test must finish within 10 seconds.
    ''' </summary>
    <Fact>
    Public Sub StopScriptCutsAWaitShortAndStillSendsLC()
        Dim watch As Stopwatch = Stopwatch.StartNew()
        OnConnectedForm(Sub(form)
                            Dim ended As ManualResetEventSlim = StartScript(form, {"RR060", "WS0010", "RR065"})
                            Assert.True(SpinWait.SpinUntil(Function() line.Text.Contains("RR060"), 15000))
                            form.btnStopScript.PerformClick()
                            WaitForRun(form, ended)
                            PumpUntil(Function() line.Text.EndsWith("LC" & vbCr))
                        End Sub)
        Assert.Equal("RC" & vbCr & "RR060LC" & vbCr, line.Text)
        Assert.True(watch.ElapsedMilliseconds < 10000)
    End Sub

    <Fact>
    Public Sub ReadSettingsWaitsForTheReplyAfterAStoppedRun()
        line.Reply = "081,0300,120,150,40,100,200"
        OnConnectedForm(Sub(form)
                            Dim ended As ManualResetEventSlim = StartScript(form, {"RR081", "WS0010"})
                            Assert.True(SpinWait.SpinUntil(Function() line.Text.Contains("RR081"), 15000))
                            ' The settings buttons wait for the run's end.
                            form.btnReadSettings.PerformClick()
                            ' Neither click sends anything during the run: the line holds no IS,
                            ' and its only GS comes after LC.
                            form.btnWriteSettings.PerformClick()
                            form.btnStopScript.PerformClick()
                            WaitForRun(form, ended)
                            ' With RR set to 99 first, the 81 seen afterwards can only come from
                            ' the reply.
                            form.updnRR.Value = 99
                            form.btnReadSettings.PerformClick()
                            Assert.Equal({81D, 300D, 40D, 120D, 150D, 100D, 200D}, Settings(form))
                        End Sub)
        Assert.Equal("RC" & vbCr & "RR081LC" & vbCr & "GS", line.Text)
    End Sub

    ''' <summary>
    ''' With both boxes clear, no Cr-ended RC or LC is added, and the RC and LC typed as script
    ''' lines go out without a Cr.
    ''' </summary>
    <Fact>
    Public Sub RunScriptSendsNoRCOrLCWhenTheirBoxesAreClear()
        OnConnectedForm(Sub(form)
                            form.chbxAddRC.Checked = False
                            form.chbxAddLC.Checked = False
                            RunScript(form, "RC", "RR070", "LC")
                            PumpUntil(Function() line.Text.EndsWith("LC"))
                            Thread.Sleep(200) ' time for anything sent after it to arrive
                        End Sub)
        Assert.Equal("RCRR070LC", line.Text)
    End Sub

    ''' <summary>
    ''' END ends the run at once: FL0500 and RN002 are never reached, and no LC is sent.
    ''' </summary>
    <Fact>
    Public Sub EndStopsTheRunWithoutLC()
        OnConnectedForm(Sub(form)
                            RunScript(form, "RR070", "END", "FL0500", "RN002")
                            PumpUntil(Function() line.Text.Contains("RR070"))
                            Thread.Sleep(200) ' time for anything sent after it to arrive
                        End Sub)
        Assert.Equal("RC" & vbCr & "RR070", line.Text)
    End Sub

    ''' <summary>
    ''' RR takes three digits, so RR70 fails the check of the whole script, which happens before the
    ''' port is opened. One message box is answered, FL0500 above the bad line is not sent, and the
    ''' line stays empty.
    ''' </summary>
    <Fact>
    Public Sub ASettingLineOfTheWrongLengthStopsTheRunBeforeAnythingIsSent()
        OnConnectedForm(Sub(form)
                            Using answerer As New DialogAnswerer("")
                                RunScript(form, "FL0500", "RR70")
                                Assert.Equal(1, answerer.Count)
                            End Using
                            Assert.False(form.MSComm1.IsOpen)
                        End Sub)
        Assert.Equal("", line.Text)
    End Sub

    ''' <summary>
    ''' Kills socat, closes the far end and deletes the folder that holds both pty links.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        line.Dispose()
    End Sub

End Class
