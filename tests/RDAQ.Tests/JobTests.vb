''' <summary>
''' One test a job of the program, driven as a user drives it, checking what the window shows after
''' the board's next report or what the program saved.
''' </summary>
Public Class JobTests
    ''' <summary>
    ''' OLE colours are stored in BGR order, so &amp;HC0 is red at 192 and &amp;HFF0000 is full
    ''' blue. ToArgb makes both comparable with a button's BackColor.ToArgb().
    ''' </summary>
    ReadOnly DarkRed As Integer = ColorTranslator.FromOle(&HC0).ToArgb()
    ReadOnly Blue As Integer = ColorTranslator.FromOle(&HFF0000).ToArgb()

    <Fact>
    Public Sub Start_ShowsTitleFramesSavedSettingsAndTrayIcon()
        ' These settings are saved before the rig starts the program, so channel 2's type and mask
        ' must be read from the settings store at start. With its input at 0, the value shows as
        ' 0.0 in that mask.
        Rig.Save("type", "2", "Volt")
        Rig.Save("mask", "2", "0.0")
        Using rig As New Rig()
            Assert.Equal("RDAQ  1.0.0   Connected to DAQ board stand-in/USB - PIC18F2550 Based", rig.Ui(Function() rig.Main.Text))
            Assert.Equal("Remote AD - Channels Settings|Remote GPIO Settings|Remote GPIO State|PWM|Counter", rig.Ui(Function() String.Join("|", rig.Main.Fra_AD.Text, rig.Main.FraGPSet.Text, rig.Main.FraGPState.Text, rig.Main.FraPWM.Text, rig.Main.Fracounter.Text)))
            Assert.Equal("Volt", rig.Ui(Function() rig.Main._Lbltype_2.Text))
            Assert.Equal("0.0", rig.Ui(Function() rig.Main._Label1_2.Text))
            Assert.True(rig.Ui(Function() rig.Main.NotifyIcon1.Visible))
        End Using
    End Sub

    <Fact>
    Public Sub BoardUnpluggedAndPlugged_TitleAndBalloonTellIt()
        Using rig As New Rig()
            ' The duty is moved to 50% first, so the 0% seen after the new plug-in can only come
            ' from PowerUp resetting pwmDuty on the board.
            rig.Act(Sub() rig.Main.sldpwm.Value = 50)
            rig.Raise(rig.Main.sldpwm, "OnScroll", EventArgs.Empty)
            rig.Expect("50%", Function() rig.Main.lblduty.Text)
            ' With the file gone, ReadInputs gives Nothing. The next tick therefore marks the
            ' board unplugged, stops read notification and calls the window's OnUnplugged and
            ' OnChanged.
            File.Delete(Rig.BoardFile)
            rig.Expect("RDAQ  1.0.0   Unconnected", Function() rig.Main.Text)
            rig.Expect("USB Unconnected", Function() rig.Main.NotifyIcon1.BalloonTipText)
            ' A new file plugs the board in again. Its last number is the level mask, where 1 sets
            ' pin 0, which PowerUp made an input with directions &H1F.
            Rig.Board("0 0 0 0 0 0 1")
            rig.Expect("USB connected to DAQ board stand-in", Function() rig.Main.NotifyIcon1.BalloonTipText)
            Assert.Contains("Connected to DAQ board stand-in/USB", rig.Ui(Function() rig.Main.Text))
            ' Read notification is on again: the reports show the pin's level.
            rig.Expect(Color.Green.ToArgb(), Function() rig.Main._btnstate_0.BackColor.ToArgb())
            ' The board powered up again with the PWM duty at 0.
            rig.Expect("0%", Function() rig.Main.lblduty.Text)
        End Using
    End Sub

    <Fact>
    Public Sub LiveReadings_ShowTheBoardsReport()
        ' Channel 0 reads 512 counts, and the level mask 2 sets pin 1, an input since power-up, so
        ' its state button shows green.
        Using rig As New Rig("512 0 0 0 0 0 2")
            rig.Act(Sub()
                        ad_resTable = 10 : ad_res(0) = 10 : VREF_default = 5 : multiplier(0) = 1 : maskOfValue(0) = "0.00"
                    End Sub)
            ' 2.50 is 512 of the 1024 steps at 10 bits, times the 5 V reference and multiplier 1,
            ' in the mask 0.00.
            rig.Expect("2.50", Function() rig.Main._Label1_0.Text)
            Assert.Equal(Color.Green.ToArgb(), rig.Ui(Function() rig.Main._btnstate_1.BackColor.ToArgb()))
            ' These are the board's power-up values: rate 10, prescaler code 0 shown as 1,
            ' sampling on and counter 0. The time per sample is the rate times the prescaler.
            Assert.Equal("10ms|1|10 ms/rate|Sample On|0", rig.Ui(Function() String.Join("|", rig.Main.lblsrate.Text, rig.Main.Lblprescaler.Text, rig.Main.Lbltsample.Text, rig.Main.Bt_OnOff.Text, rig.Main.LblCounter.Text)))
            ' Counter stopped, rising edge, PWM stopped and pin 4 set to In all match the flags
            ' PowerUp leaves in report byte 17 and the directions &H1F.
            Assert.True(rig.Ui(Function() rig.Main.Opttmr0stop.Checked And rig.Main.optTMR0Rise.Checked And rig.Main._OptPwm_0.Checked And rig.Main._OptGPIO_4_0.Checked))
        End Using
    End Sub

    <Fact>
    Public Sub GpioDirection_OutThenIn()
        Using rig As New Rig()
            ' _OptGPIO_2_1 is the Set to Out option. A pin whose direction bit is clear reports
            ' its level from outLevels, which is 0 since PowerUp, and the test expects that low
            ' level shown in blue.
            rig.Act(Sub() rig.Main._OptGPIO_2_1.PerformClick())
            rig.Expect(True, Function() rig.Main._btnstate_2.Enabled)
            Assert.Equal(Blue, rig.Ui(Function() rig.Main._btnstate_2.BackColor.ToArgb()))
            rig.Act(Sub() rig.Main._OptGPIO_2_0.PerformClick())
            rig.Expect(False, Function() rig.Main._btnstate_2.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub OutputLevel_ClickTogglesThePin()
        Using rig As New Rig()
            rig.Act(Sub() rig.Main._OptGPIO_0_1.PerformClick())
            rig.Expect(Blue, Function() rig.Main._btnstate_0.BackColor.ToArgb())
            ' Each MouseUp toggles pin 0: high shows dark red, and low shows blue again.
            rig.MouseUp(rig.Main._btnstate_0)
            rig.Expect(DarkRed, Function() rig.Main._btnstate_0.BackColor.ToArgb())
            rig.MouseUp(rig.Main._btnstate_0)
            rig.Expect(Blue, Function() rig.Main._btnstate_0.BackColor.ToArgb())
        End Using
    End Sub

    <Fact>
    Public Sub Pwm_StartAndStop()
        Using rig As New Rig()
            ' The PWM options are driven by MouseUp, not PerformClick, and Expect gives the
            ' board's reports time to come back before the check fails.
            rig.MouseUp(rig.Main._OptPwm_1)
            rig.Expect(True, Function() rig.Main._OptPwm_1.Checked)
            rig.MouseUp(rig.Main._OptPwm_0)
            rig.Expect(True, Function() rig.Main._OptPwm_0.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub PwmDuty_SliderSetsThePercent()
        Using rig As New Rig()
            ' Setting Value on a TrackBar does not raise Scroll, so OnScroll is raised by hand, as
            ' a drag of the slider would raise it.
            rig.Act(Sub() rig.Main.sldpwm.Value = 50)
            rig.Raise(rig.Main.sldpwm, "OnScroll", EventArgs.Empty)
            rig.Expect("50%", Function() rig.Main.lblduty.Text)
            Assert.Equal(50, rig.Ui(Function() rig.Main.sldpwm.Value))
        End Using
    End Sub

    <Fact>
    Public Sub SampleRate_ChosenFromTheList()
        Using rig As New Rig()
            rig.Act(Sub() rig.Main.cbosamplerate.SelectedIndex = 4)
            rig.Expect("5ms", Function() rig.Main.lblsrate.Text)
            Assert.Equal("5 ms/rate", rig.Ui(Function() rig.Main.Lbltsample.Text))
        End Using
    End Sub

    <Fact>
    Public Sub Prescaler_ChosenFromTheList()
        Using rig As New Rig()
            ' Index 2 shows prescaler 4, and 4 times the 10 ms power-up rate gives 40 ms per
            ' sample.
            rig.Act(Sub() rig.Main.Cboprescaler.SelectedIndex = 2)
            rig.Expect("4", Function() rig.Main.Lblprescaler.Text)
            Assert.Equal("40 ms/rate", rig.Ui(Function() rig.Main.Lbltsample.Text))
        End Using
    End Sub

    <Fact>
    Public Sub Sampling_OffHoldsTheValuesOnResumes()
        Using rig As New Rig("100 0 0 0 0 0 0")
            ' The mask 0.000 makes 100 counts and 900 counts give different text, so a held value
            ' can be told from a new one.
            rig.Act(Sub() maskOfValue(0) = "0.000")
            ' With sampling off, MakeReport stops copying the inputs into analog, so every report
            ' repeats the last counts.
            rig.Act(Sub() rig.Main.Bt_OnOff.PerformClick())
            rig.Expect("Sample Off", Function() rig.Main.Bt_OnOff.Text)
            Dim held As String = rig.Ui(Function() rig.Main._Label1_0.Text)
            Rig.Board("900 0 0 0 0 0 0")
            Thread.Sleep(400)
            Assert.Equal(held, rig.Ui(Function() rig.Main._Label1_0.Text))
            rig.Act(Sub() rig.Main.Bt_OnOff.PerformClick())
            rig.Expect("Sample On", Function() rig.Main.Bt_OnOff.Text)
            Assert.NotEqual(held, rig.Ui(Function() rig.Main._Label1_0.Text))
        End Using
    End Sub

    <Fact>
    Public Sub Counter_StartCountsStopHolds()
        Using rig As New Rig()
            rig.MouseUp(rig.Main.Opttmr0start)
            rig.Expect(True, Function() rig.Main.Opttmr0start.Checked)
            ' While the counter runs, each report adds the new pulse total less the one seen
            ' before, so 25 − 0 gives a count of 25.
            Rig.Board("0 0 0 0 0 25 0")
            rig.Expect("25", Function() rig.Main.LblCounter.Text)
            rig.MouseUp(rig.Main.Opttmr0stop)
            rig.Expect(True, Function() rig.Main.Opttmr0stop.Checked)
            Rig.Board("0 0 0 0 0 40 0")
            Thread.Sleep(400)
            Assert.Equal("25", rig.Ui(Function() rig.Main.LblCounter.Text))
        End Using
    End Sub

    <Fact>
    Public Sub CounterEdge_FallingKept()
        Using rig As New Rig()
            ' Falling edge clears risingEdge on the board. The sleep lets several reports arrive,
            ' showing that none of them switches the option back.
            rig.Act(Sub() rig.Main.optTMR0Falling.PerformClick())
            Thread.Sleep(400)
            Assert.True(rig.Ui(Function() rig.Main.optTMR0Falling.Checked))
            rig.Act(Sub() rig.Main.optTMR0Rise.PerformClick())
            Thread.Sleep(400)
            Assert.True(rig.Ui(Function() rig.Main.optTMR0Rise.Checked))
        End Using
    End Sub

    <Fact>
    Public Sub CounterPreset_EnterSetsSavesAndIsPutBackAfterRestart()
        Using rig As New Rig()
            rig.Enter(rig.Main.Txtcountvalueinit, "6")
            rig.Expect("6", Function() rig.Main.LblCounter.Text)
            Thread.Sleep(400)
            ' The preset goes out as one report: the sample rate is left as it was.
            Assert.Equal("10ms", rig.Ui(Function() rig.Main.lblsrate.Text))
            ' 1000 needs both bytes: 3 × 256 + 232.
            rig.Enter(rig.Main.Txtcountvalueinit, "1000")
            rig.Expect("1000", Function() rig.Main.LblCounter.Text)
            ' Saved takes the section first, so this reads key TMREvent of section TMRSTVALUE.
            Assert.Equal("1000", Rig.Saved("TMRSTVALUE", "TMREvent"))
        End Using
        ' A second start of the program must put the saved preset back into the box.
        Using rig As New Rig()
            rig.Expect("1000", Function() rig.Main.Txtcountvalueinit.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CounterReset_ZeroesCounterAndBox()
        Using rig As New Rig()
            ' The preset of 300 comes first, so the reset's 0 is a visible change on both the
            ' counter label and the box.
            rig.Enter(rig.Main.Txtcountvalueinit, "300")
            rig.Expect("300", Function() rig.Main.LblCounter.Text)
            rig.Act(Sub() rig.Main.tmrReset.PerformClick())
            rig.Expect("0", Function() rig.Main.LblCounter.Text)
            Assert.Equal("0", rig.Ui(Function() rig.Main.Txtcountvalueinit.Text))
        End Using
    End Sub

    <Fact>
    Public Sub ChannelSettings_ApplySavesClampsAndRefreshesCancelKeeps()
        ' Channel 0 is at full 10-bit scale, 1023 counts.
        Using rig As New Rig("1023 0 0 0 0 0 0")
            rig.Act(Sub()
                        maskOfValue(0) = "0.0" : Value_Name(0) = "Ch1" : ad_res(0) = 9 : multiplier(0) = 3 : VREF_default = 4 : ad_resTable = 10
                        rig.Main.RemoteADToolStripMenuItem.PerformClick()
                    End Sub)
            ' Opening the settings window must show the current shared values in its boxes, which
            ' are found by name anywhere inside Form2.
            Assert.Equal("0.0|Ch1|9|3|4|10", rig.Ui(Function() String.Join("|", From box In {"TxtMask1", "txttype1", "txtadres0", "txtmultiplier0", "txtvref", "txtadrestable"} Select RDAQ.My.MyProject.Forms.Form2.Controls.Find(box, True)(0).Text)))
            rig.Act(Sub()
                        Dim settings As Form2 = RDAQ.My.MyProject.Forms.Form2
                        settings.TxtMask1.Text = "0.000"
                        settings.txttype1.Text = "Volt"
                        ' 12 bits are typed while the table resolution is 10, and the saved adres
                        ' checked below is 10, so Apply keeps a channel's resolution within the
                        ' table's.
                        settings.txtadres0.Text = "12"
                        settings.txtmultiplier0.Text = "2"
                        settings.txtadrestable.Text = "10"
                        settings.txtvref.Text = "5"
                        settings.btnApply.PerformClick()
                    End Sub)
            Assert.Equal("Volt|10|2|0.000", String.Join("|", Rig.Saved("type", "0"), Rig.Saved("adres", "0"), Rig.Saved("multP", "0"), Rig.Saved("mask", "0")))
            Assert.Equal("Volt", rig.Ui(Function() rig.Main._LblType_0.Text))
            ' 9.990 is 1023 / 1024 × 5 V × multiplier 2, in the mask 0.000.
            rig.Expect("9.990", Function() rig.Main._Label1_0.Text)
            rig.Act(Sub() rig.Main.RemoteADToolStripMenuItem.PerformClick())
            ' Cancel must leave both the shared Value_Name and the saved type as Apply left them.
            rig.Act(Sub()
                        RDAQ.My.MyProject.Forms.Form2.txttype1.Text = "Amp"
                        RDAQ.My.MyProject.Forms.Form2.btnCancel.PerformClick()
                    End Sub)
            Assert.Equal("Volt", Value_Name(0))
            Assert.Equal("Volt", Rig.Saved("type", "0"))
        End Using
    End Sub

    <Fact>
    Public Sub About_ShowsTitleAndVersion()
        Using rig As New Rig()
            rig.Act(Sub() rig.Main.AboutToolStripMenuItem1.PerformClick())
            ' The version is the assembly's version in four parts.
            Assert.Equal("About RDAQ|RDAQ|Version 1.0.0.0", rig.Ui(Function() String.Join("|", RDAQ.My.MyProject.Forms.AboutBox1.Text, RDAQ.My.MyProject.Forms.AboutBox1.LabelProductName.Text, RDAQ.My.MyProject.Forms.AboutBox1.LabelVersion.Text)))
        End Using
    End Sub

    <Fact>
    Public Sub Tooltips_ShownOnHover()
        Using rig As New Rig()
            ' Hovers are raised on four controls only, while the sample-rate list's tooltip is
            ' read without any hover.
            For Each control As Control In rig.Ui(Function() New Control() {rig.Main.Bt_OnOff, rig.Main._OptGPIO_0_0, rig.Main._OptGPIO_0_1, rig.Main._btnstate_0})
                rig.Raise(control, "OnMouseHover", EventArgs.Empty)
            Next
            Assert.Equal("Sample Rate On/Off|Set to In|Set to Out|Shows the status of this GPIO|Change the value of sample rate", rig.Ui(Function() String.Join("|", rig.Main.ToolTip1.GetToolTip(rig.Main.Bt_OnOff), rig.Main.ToolTip1.GetToolTip(rig.Main._OptGPIO_0_0), rig.Main.ToolTip1.GetToolTip(rig.Main._OptGPIO_0_1), rig.Main.ToolTip1.GetToolTip(rig.Main._btnstate_0), rig.Main.ToolTip1.GetToolTip(rig.Main.cbosamplerate))))
        End Using
    End Sub

    <Fact>
    Public Sub Close_DisconnectsAndRemovesTrayIcon()
        Using rig As New Rig()
            Dim iconGone, connected As Boolean
            rig.Act(Sub()
                        AddHandler rig.Main.NotifyIcon1.Disposed, Sub() iconGone = True
                        ' Runs after the window's own FormClosed handler.
                        AddHandler rig.Main.FormClosed, Sub() connected = mcHID.mcHIDInterface.hidGetHandle(1, 1) <> 0 Or Not iconGone
                        rig.Main.Close()
                    End Sub)
            Assert.True(iconGone)
            Assert.False(connected)
        End Using
    End Sub
End Class
