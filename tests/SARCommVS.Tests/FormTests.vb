' The jobs of the main form that need no ventilator: start, settings and script files, clear, exit.
Public Class FormTests

    ''' <summary>
    ''' OnProgram starts the program through My.Application, so the body must close the form; that
    ''' ends the program and lets OnProgram return. The port list must match the machine's serial
    ''' ports in their order, and the commands box must show the WMnnnn reference.
    ''' </summary>
    <Fact>
    Public Sub StartOpensTheMainFormWithPortsAndReference()
        OnProgram(Sub(form)
                      Assert.Equal(My.Computer.Ports.SerialPortNames.ToArray(), form.comboPort.Items.Cast(Of String)().ToArray())
                      Assert.Contains("WMnnnn", form.tbxCommands.Text)
                      Assert.NotNull(form.PictureBox1.Image)
                      form.Close()
                  End Sub)
    End Sub

    ''' <summary>
    ''' A settings file holds the seven values in the order RR, FL, IE, PP, PS, SF, SR. Each pair of
    ''' values is divided by Lf then Cr, with nothing after the last one. The file is read only
    ''' after the form has closed.
    ''' </summary>
    <Fact>
    Public Sub SaveSettingsWritesTheSevenValuesInFileOrder()
        Dim file As String = TempFile(".vcfg")
        OnForm(Sub(form)
                   SetControls(form, 70, 500, 35, 130, 160, 110, 250)
                   ChooseFile(form.SaveSettingsToolStripMenuItem, file)
               End Sub)
        Assert.Equal(String.Join(vbLf & vbCr, {"70", "500", "35", "130", "160", "110", "250"}), IO.File.ReadAllText(file))
    End Sub

    ''' <summary>
    ''' The controls are saved, then reset to the form's defaults (55, 300, 40, 120, 150, 100, 200)
    ''' before loading, so every value restored must come from the file. The label shows only the
    ''' file's name, after two spaces.
    ''' </summary>
    <Fact>
    Public Sub LoadSettingsGivesBackWhatSaveSettingsWrote()
        Dim file As String = TempFile(".vcfg")
        OnForm(Sub(form)
                   SetControls(form, 70, 500, 35, 130, 160, 110, 250)
                   ChooseFile(form.SaveSettingsToolStripMenuItem, file)
                   SetControls(form, 55, 300, 40, 120, 150, 100, 200)
                   ChooseFile(form.LoadSettingsToolStripMenuItem, file)
                   Assert.Equal({70D, 500D, 35D, 130D, 160D, 110D, 250D}, Settings(form))
                   Assert.Equal("Configuration file:  " & Path.GetFileName(file), form.lblConfigFile.Text)
               End Sub)
    End Sub

    ''' <summary>
    ''' The third value, IE, is 95, which is out of its control's range, so IE keeps its default of
    ''' 40 while the six other values load.
    ''' </summary>
    <Fact>
    Public Sub LoadSettingsLeavesAControlUnchangedWhenItsValueIsOutOfRange()
        Dim file As String = TempFile(".vcfg")
        IO.File.WriteAllText(file, String.Join(vbLf & vbCr, {"70", "500", "95", "130", "160", "110", "250"}))
        OnForm(Sub(form)
                   ChooseFile(form.LoadSettingsToolStripMenuItem, file)
                   Assert.Equal({70D, 500D, 40D, 130D, 160D, 110D, 250D}, Settings(form))
               End Sub)
    End Sub

    <Fact>
    Public Sub SaveScriptWritesTheScriptBox()
        Dim file As String = TempFile(".vscr")
        OnForm(Sub(form)
                   form.tbxScript.Text = "RR070" & vbLf & "WM0100"
                   ChooseFile(form.SaveScriptToolStripMenuItem, file)
                   Assert.Equal(form.tbxScript.Text, IO.File.ReadAllText(file))
                   Assert.Equal("Script file:  " & Path.GetFileName(file), form.lblScriptFile.Text)
               End Sub)
    End Sub

    ''' <summary>
    ''' The box's own line is kept and the file's lines follow it. Splitting on both Cr and Lf and
    ''' dropping empty entries makes the check hold whatever line ends the box uses.
    ''' </summary>
    <Fact>
    Public Sub LoadScriptAppendsTheFileToTheScriptBox()
        Dim file As String = TempFile(".vscr")
        IO.File.WriteAllText(file, "RR070" & vbLf & "FL0500" & vbLf)
        OnForm(Sub(form)
                   form.tbxScript.Text = "IE35" & vbLf
                   ChooseFile(form.LoadScriptToolStripMenuItem, file)
                   Assert.Equal({"IE35", "RR070", "FL0500"}, form.tbxScript.Text.Split({vbCr(0), vbLf(0)}, StringSplitOptions.RemoveEmptyEntries))
                   Assert.Equal("Script file:  " & Path.GetFileName(file), form.lblScriptFile.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub ClearScriptEmptiesTheScriptBox()
        OnForm(Sub(form)
                   form.tbxScript.Text = "RR070" & vbLf & "FL0500"
                   form.btnClearScript.PerformClick()
                   Assert.Equal("", form.tbxScript.Text)
               End Sub)
    End Sub

    ''' <summary>
    ''' The SerialLine gives WRITE SETTINGS a port that it can open. The form is kept in closed so
    ''' that, once the program has ended, the test can check that Exit closed the port and disposed
    ''' of the form.
    ''' </summary>
    <Fact>
    Public Sub ExitClosesThePortAndTheProgram()
        Using line As New SerialLine()
            Dim closed As SARComm = Nothing
            OnProgram(Sub(form)
                          form.comboPort.Text = line.ProgramEnd
                          form.btnWriteSettings.PerformClick()
                          Assert.True(form.MSComm1.IsOpen)
                          closed = form
                          form.btnExit.PerformClick()
                      End Sub)
            Assert.False(closed.MSComm1.IsOpen)
            Assert.True(closed.IsDisposed)
        End Using
    End Sub

End Class
