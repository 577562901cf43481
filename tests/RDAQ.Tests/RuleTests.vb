''' <summary>
''' The rules the jobs rest on: AD scaling, the resolution clamp, the preset's bounds, the rate and
''' prescaler codes and the uninstall switch.
''' </summary>
Public Class RuleTests
    <Fact>
    Public Sub AdScaling_ShiftVrefMultiplierAndMask()
        ' The inputs are 1023, 1023, 512, 300 and 1000 counts for channels 0 to 4.
        Using rig As New Rig("1023 1023 512 300 1000 0 0")
            rig.Act(Sub()
                        ad_resTable = 10 : VREF_default = 5
                        ad_res = {10, 8, 10, 10, 10}
                        multiplier = {1, 1, 2, 1, 1}
                        maskOfValue = {"0.000", "0.000", "0.000", "000", "0.0"}
                    End Sub)
            ' Each reading is counts over 2^resolution times VREF and the multiplier. 1023 / 1024
            ' × 5 = 4.995. At 8 bits, channel 1 drops two bits: 255 / 256 × 5 = 4.980. 512 / 1024
            ' × 5 × 2 = 5.000. 300 / 1024 × 5 = 1.46, which is 001 in the mask 000. 1000 / 1024 ×
            ' 5 = 4.88, which is 4.9.
            rig.Expect("4.995|4.980|5.000|001|4.9", Function() String.Join("|", Enumerable.Range(0, 5).Select(Function(i) rig.Main.Label1(i).Text)))
            rig.Act(Sub() VREF_default = 2.5)
            rig.Expect("2.498", Function() rig.Main._Label1_0.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SavedResolutionAboveSourceIsClampedAtStart()
        ' A table resolution of 8 with 12 saved for channel 3 must leave ad_res(3) at 8 once the
        ' program has started.
        Rig.Save("addefault", "addef", "8")
        Rig.Save("adres", "3", "12")
        Try
            Using rig As New Rig()
                Assert.Equal(8, ad_res(3))
            End Using
        Finally
            ' Both settings go back to 10, so later tests start from the usual resolutions.
            Rig.Save("addefault", "addef", "10")
            Rig.Save("adres", "3", "10")
        End Try
    End Sub

    <Fact>
    Public Sub Preset_ZeroOrLessSendsZeroAboveRangeResetsTheBox()
        Using rig As New Rig()
            For Each typed As String In {"-5", "70000"}
                ' Each round sets 1000 first, so the fall to 0 shows the bad preset was acted on.
                rig.Enter(rig.Main.Txtcountvalueinit, "1000")
                rig.Expect("1000", Function() rig.Main.LblCounter.Text)
                rig.Enter(rig.Main.Txtcountvalueinit, typed)
                rig.Expect("0", Function() rig.Main.LblCounter.Text)
            Next
            Assert.Equal("0", rig.Ui(Function() rig.Main.Txtcountvalueinit.Text))
        End Using
    End Sub

    <Fact>
    Public Sub RateAndPrescalerCodes_EveryChoiceReachesTheBoard()
        Using rig As New Rig()
            For Each rate As Integer In {0, 12}
                rig.Act(Sub() rig.Main.cbosamplerate.SelectedIndex = rate)
                rig.Expect((rate + 1) & "ms", Function() rig.Main.lblsrate.Text)
            Next
            For Each prescaler As String In {"2", "8", "1"}
                rig.Act(Sub() rig.Main.Cboprescaler.SelectedItem = prescaler)
                rig.Expect(prescaler, Function() rig.Main.Lblprescaler.Text)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub UninstallWithUnparsableGuid_ExitsStartingNothing()
        ' Starting msiexec, which isn't here, would print its error.
        Dim start As New Diagnostics.ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "RDAQ.exe") & """ /u=not-a-guid") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using program As Diagnostics.Process = Diagnostics.Process.Start(start)
            Assert.Equal("", program.StandardOutput.ReadToEnd())
            Assert.True(program.WaitForExit(30000))
            Assert.Equal(0, program.ExitCode)
        End Using
    End Sub
End Class
