' Drives a USB HID data-acquisition board from a Windows form. Controls write command bytes into
' the shared BufferOut report and call SendDataUSB, and each incoming report lands in BufferIn
' through OnRead and is decoded by ReadDataUSB into analog readings, a counter value and the GPIO,
' PWM, timer and sampling state. Byte 1 of BufferOut selects the command group and the other bytes
' carry its arguments; BufferOut is never cleared, so bytes left by earlier commands go out again
' with every report. Each send sets wait_ms and starts tmrWms, and until that timer ticks
' ReadDataUSB updates only the readings, counter and PWM duty, not the state controls. Form1_Load
' restores per-channel scaling settings, prepares the controls and connects, while OnPlugged and
' OnUnplugged update the title and queue a tray balloon shown by TmrNotifyIcon.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Globalization.CultureInfo
Public Class form1
    Inherits System.Windows.Forms.Form

#Region "Declarations"
    'Value Type Definitions
    Const GPIO_IN As Byte = 1
    ''' <summary>
    ''' GPIO_IN and GPIO_OUT go into BufferOut(1) as the command that sets a pin's direction, with
    ''' the pin code in BufferOut(2).
    ''' </summary>
    Const GPIO_OUT As Byte = 2

    'Declarations for GPIO pin types
    Const GPIO_0 As Byte = 5
    ''' <summary>
    ''' With GPIO_0 above, the pin codes are 5, 1, 2, 3, 4 for pins 0 to 4, so pin 0 is sent as 5,
    ''' not 0.
    ''' </summary>
    Const GPIO_1 As Byte = 1
    Const GPIO_2 As Byte = 2
    Const GPIO_3 As Byte = 3
    Const GPIO_4 As Byte = 4

    'Declarations for PWM
    Const PWMselect As Byte = 3
    ''' <summary>
    ''' PWMStop, PWMStart and PwmChange go into BufferOut(10) after PWMselect in BufferOut(1);
    ''' PwmChange also carries the new duty in BufferOut(9).
    ''' </summary>
    Const PWMStop As Byte = 16
    Const PWMStart As Byte = 32
    Const PwmChange As Byte = 48

    ''' <summary>
    ''' TMR0Select goes into BufferOut(1), and the following TMR0 values are the timer actions
    ''' placed in BufferOut(3); TMR0PreSet also sends the start count in BufferOut(6) (high byte)
    ''' and BufferOut(7) (low byte).
    ''' </summary>
    Const TMR0Select As Byte = 4
    Const TMR0PreSet As Byte = 1
    Const TMR0_Reset As Byte = 2
    Const TMR0_On As Byte = 3
    Const TMR0_Off As Byte = 4
    Const TMR0_Rising As Byte = 5
    Const TMR0_Falling As Byte = 6

    ''' <summary>
    ''' GPIO_Hi_Low in BufferOut(1), with a pin code in BufferOut(4), is sent when a pin's state
    ''' button is clicked.
    ''' </summary>
    Const GPIO_Hi_Low As Byte = 5

    Const GPIO_0_onOff As Byte = 5
    Const GPIO_1_OnOff As Byte = 1
    Const GPIO_2_OnOff As Byte = 2
    Const GPIO_3_OnOff As Byte = 3
    Const GPIO_4_OnOff As Byte = 4

    ''' <summary>
    ''' ADSampleSelect in BufferOut(1) covers the sampling commands: sample rate, prescaler and
    ''' sampling on/off codes in BufferOut(5), plus the flag in BufferOut(8) from
    ''' Label9_DoubleClick.
    ''' </summary>
    Const ADSampleSelect As Byte = 6


    ''' <summary>
    ''' The device IDs compared in OnPlugged and OnUnplugged and passed to hidGetHandle and
    ''' hidWriteEx.
    ''' </summary>
    Const ProductID As Short = 1
    Const VendorID As Short = 1

    'Size of buffers
    Const BufferInSize As Short = 18
    ''' <summary>
    ''' A VB array declared with N holds N + 1 elements, so BufferIn has indexes 0 to 18 and
    ''' BufferOut 0 to 11.
    ''' </summary>
    Const BufferOutSize As Short = 11

    'Data Buffers used by USB Subsystem
    Dim BufferIn(BufferInSize) As Byte  'Has to be 1 + number of bytes in the report (1 for report ID)
    Dim BufferOut(BufferOutSize) As Byte 'Buffer for the output report

    Dim PwmDuty As Byte

    ''' <summary>
    ''' Major.Minor.Revision string built in Form1_Load and shown in the title and the balloon
    ''' title.
    ''' </summary>
    Dim progSerial As String

    ''' <summary>
    ''' Flipped only by Label9_DoubleClick, which sends its new value in BufferOut(8).
    ''' </summary>
    Dim ADsample_onOff As Boolean

    Dim datatosend As Boolean

    ''' <summary>
    ''' True from each SendDataUSB until tmrWms ticks; while it is true ReadDataUSB leaves the GPIO,
    ''' PWM, timer and sampling controls as they are.
    ''' </summary>
    Dim wait_ms As Boolean
    Dim buffer17Temp As Byte
    ''' <summary>
    ''' Last duty percent shown, so ReadDataUSB moves the slider and label only when the reported
    ''' duty changes.
    ''' </summary>
    Dim old_pwmRead As Byte
    ''' <summary>
    ''' When true, the next refreshed report copies the reported sample rate and prescaler into the
    ''' two combo boxes, then clears it.
    ''' </summary>
    Dim cboSampleShow As Boolean

    Dim optionTmr0Send As Boolean = True

    ''' <summary>
    ''' Makes ReadDataUSB restore the saved timer start count into Txtcountvalueinit once, on the
    ''' first report.
    ''' </summary>
    Dim firstStart As Boolean = True
#End Region

#Region "Manage Buttons and display data of program"

    'Handles mouse clicks on the buttons and the toggle buttons
    Private Sub btnstate_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles btnstate.MouseUp
        ' GetIndex gives the clicked button's position in the btnstate array, which is the pin
        ' number 0 to 4; that pin's code goes into BufferOut(4), so button 0 sends 5.
        Dim Index As Short = btnstate.GetIndex(eventSender)

        If Index = 0 Then
            BufferOut(1) = GPIO_Hi_Low
            BufferOut(4) = GPIO_0
        End If
        If Index = 1 Then
            BufferOut(1) = GPIO_Hi_Low
            BufferOut(4) = GPIO_1
        End If
        If Index = 2 Then
            BufferOut(1) = GPIO_Hi_Low
            BufferOut(4) = GPIO_2
        End If
        If Index = 3 Then
            BufferOut(1) = GPIO_Hi_Low
            BufferOut(4) = GPIO_3
        End If
        If Index = 4 Then
            BufferOut(1) = GPIO_Hi_Low
            BufferOut(4) = GPIO_4
        End If
        SendDataUSB()

    End Sub


    'sets the prescaler of the adc. 
    Private Sub Cboprescaler_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cboprescaler.SelectedIndexChanged

        ' Prescaler values 1, 2, 4 and 8 map to codes &HD to &H10 in BufferOut(5); any other text
        ' leaves BufferOut(5) as the last command set it.
        BufferOut(1) = ADSampleSelect
        Select Case Val(Cboprescaler.Text)
            Case 1
                BufferOut(5) = &HD
            Case 2
                BufferOut(5) = &HE
            Case 4
                BufferOut(5) = &HF
            Case 8
                BufferOut(5) = &H10
        End Select
        ' Lets the next refreshed report write back the settings the device reports.
        cboSampleShow = True
        SendDataUSB()
    End Sub

    'sets the sampling rate of the adc. 
    Private Sub cbosamplerate_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbosamplerate.SelectedIndexChanged

        BufferOut(1) = ADSampleSelect
        ' Val reads the leading number of the item text, so "5ms" gives 5 and the device receives
        ' 4; items 1ms to 13ms send 0 to 12.
        BufferOut(5) = CByte(Val(cbosamplerate.Text) - 1)
        cboSampleShow = True
        SendDataUSB()

    End Sub


    ' Handles the /u uninstall switch of the command line, then loads the saved
    ' settings and initializes the controls and the connection to the device.
    Private Sub Form1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim tempCmd As String

        ' GetCommandLineArgs includes the program path as its first entry; each entry is split at
        ' "=" and only the part before it is compared, case-insensitively, with "/u".
        For Each tempCmd In System.Environment.GetCommandLineArgs() 'Check the command line arguments

            If tempCmd.Split("=")(0).ToLower = "/u" Then 'If /u switch is specified in the command line
                Dim UID As String = tempCmd.Split("=")(1) 'Get the UID of the software for uninstallation
                Dim msiexecPath As String = Environment.GetFolderPath(Environment.SpecialFolder.System)
                Dim productCode As Guid
                ' Only text that parses as a GUID starts msiexec, with the code in braced form
                ' ("B") after /x; either way the program shuts down without finishing the load.
                If Guid.TryParse(UID, productCode) Then
                    Dim psi As New ProcessStartInfo(msiexecPath & "\msiexec.exe", "/x " & productCode.ToString("B"))
                    System.Diagnostics.Process.Start(psi) 'Start the uninstallation procedure
                End If
                Me.Close()
                Application.Exit()
                End
            End If
        Next


        Dim appTitle As String = My.Application.Info.Title
        With My.Application.Info
            ' Builds a string such as "1.2.5" from major, minor and revision; the build number is
            ' not part of it.
            progSerial = .Version.Major & "." & .Version.Minor & "." & .Version.Revision

            Me.Text = .Title & "  " & progSerial
        End With

        Fra_AD.Text = "Remote AD - Channels Settings"
        FraGPSet.Text = "Remote GPIO Settings"

        'Default channel type labels
        _LblType_0.Text = "none"
        _Lbltype_1.Text = "none"
        _Lbltype_2.Text = "none"
        _Lbltype_3.Text = "none"
        _Lbltype_4.Text = "none"

        'show on screen the sample rate and the prescaler setting
        Lbltsample.Text = "0"


        ' GetSetting reads the values stored under the application title and falls back to the
        ' defaults given; ad_resTable and VREF_default feed the shift and scaling in ReadDataUSB.
        ad_resTable = GetSetting(appTitle, "addefault", "addef", "10")
        VREF_default = GetSetting(appTitle, "adrefdef", "adref", "5")
        For i As Byte = 0 To 4
            maskOfValue(i) = GetSetting(appTitle, "mask", i, "000")
            Value_Name(i) = GetSetting(appTitle, "type", i, "none")
            ad_res(i) = Val(GetSetting(appTitle, "adres", i, "10"))
            multiplier(i) = GetSetting(appTitle, "multP", i, "1")
            ' Clamping keeps ad_resTable - ad_res(i) from going negative, since ReadDataUSB uses
            ' that difference as the right-shift count for the channel's raw reading.
            If ad_res(i) > ad_resTable Then ad_res(i) = ad_resTable
        Next
        ' Settypes runs after the settings loop because it reads Value_Name and maskOfValue.
        Settypes()

        For idx As Byte = 0 To 4
            Label1(idx).AutoSize = True
            Label1(idx).Font = Microsoft.VisualBasic.Compatibility.VB6.FontChangeBold(Label1(idx).Font, False)   'Toggle bold
            ' Formats zero with the channel's saved mask so each reading label starts in its
            ' display format.
            Label1(idx).Text = Microsoft.VisualBasic.Compatibility.VB6.Format(0, maskOfValue(idx))

            Label2(idx).AutoSize = True
            Label2(idx).Font = Microsoft.VisualBasic.Compatibility.VB6.FontChangeBold(Label2(idx).Font, False)   'Toggle bold
            Label2(idx).Text = CStr(idx + 1) & "->"

            ' State buttons start disabled; ReadDataUSB enables those whose pin the device reports
            ' as an output.
            btnstate(idx).Enabled = False
            btnstate(idx).BackColor = System.Drawing.ColorTranslator.FromOle(4210752)

        Next idx

        ' Only index 0 of each radio array is checked, the In option for the GPIO pins and the
        ' stop option for PWM; checking a GPIO option fires its CheckedChanged handler, which
        ' calls SendDataUSB.
        For idx As Byte = 0 To 0
            OptGPIO_0(idx).Checked = True
            OptGPIO_1(idx).Checked = True
            OptGPIO_2(idx).Checked = True
            OptGPIO_3(idx).Checked = True

            OptPwm(idx).Checked = True
            OptGPIO_4(idx).Checked = True

        Next idx

        cbosamplerate.Text = "Sample Rate"
        Cboprescaler.Text = "Prescaler"
        ' Item texts 1ms to 13ms match the codes cbosamplerate_SelectedIndexChanged derives with
        ' Val and the rates 1 to 13 that ReadDataUSB can show.
        For i As Byte = 1 To 13
            cbosamplerate.Items.Add(CStr(i) & "ms")
        Next

        sldpwm.Value = 1
        'Set the data in the txtCountinit text
        Txtcountvalueinit.Text = CStr(0)
        lblduty.Text = CStr(0)

        ADsample_onOff = False

        ' setNotifyIconParam reads progSerial, so it has to run after the version string is built.
        Call setNotifyIconParam()
        TmrNotifyIcon.Enabled = False
        ' OnPlugged and OnUnplugged enable this timer, and one second later its tick shows the
        ' balloon once and turns the timer off.
        TmrNotifyIcon.Interval = 1000

        ToolTip1.SetToolTip(cbosamplerate, "Change the value of sample rate")
        ToolTip1.SetToolTip(Cboprescaler, "Change the value of Prescaler")
        Bt_OnOff.Text = "Sample Off"

        Label10.Text = ""
        Label14.Text = ""
        datatosend = False
        ' True so the first refreshed report fills the combo boxes with the device's settings.
        cboSampleShow = True

        wait_ms = False


        ' Search for and connect to the USB HID device.
        ConnectToHID(Me)
    End Sub


    'After unplug or close the program disconnect the device
    Private Sub Form1_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        DisconnectFromHID()
        NotifyIcon1.Dispose()
    End Sub


    ' Manages the connection of the device
    Public Sub OnPlugged(ByVal pHandle As Integer)
        ' Fixed 25-character buffers that hidGetProductName and hidGetVendorName write into.
        Dim pname As New FixedLengthString(25)
        Dim pvendor As New FixedLengthString(25)
        Dim buffersize As Integer

        buffersize = 25

        ' If the device that connected is the board then:
        If hidGetVendorID(pHandle) = VendorID And _
           hidGetProductID(pHandle) = ProductID Then


            ' The title is rebuilt from the base text so repeated plug events do not stack the
            ' connection text.
            Me.Text = My.Application.Info.Title & "  " & progSerial
            buffersize = hidGetProductName(pHandle, pname.Value, buffersize)
            ' The first call's return value replaced buffersize, so it is set back to 25 before
            ' the vendor name is read.
            buffersize = 25
            buffersize = hidGetVendorName(pHandle, pvendor.Value, buffersize)
            Me.Text = Me.Text & "   Connected to " & pname.Value
            Me.Text = Me.Text & "/USB - PIC18F2550 Based"
            ' TmrNotifyIcon shows this text as a balloon on its next tick.
            textToolTipIcon = "USB connected to " & pname.Value
            TmrNotifyIcon.Enabled = True


        End If


    End Sub


    ' Manages the disconnection of the device
    Public Sub OnUnplugged(ByVal pHandle As Integer)
        ' Only a device with matching IDs changes the title and balloon text.
        If hidGetVendorID(pHandle) = VendorID And _
           hidGetProductID(pHandle) = ProductID Then

            Me.Text = My.Application.Info.Title & "  " & progSerial
            Me.Text = Me.Text & "   Unconnected"
            textToolTipIcon = "USB Unconnected"
            TmrNotifyIcon.Enabled = True
        End If

    End Sub

    ' Handles change events.
    Public Sub OnChanged()
        Dim phandle As Integer

        ' Turn on change notifications.
        phandle = hidGetHandle(ProductID, VendorID)
        hidSetReadNotify(phandle, True)
    End Sub

    ' Respond to the new input data from the input report.
    Public Sub OnRead(ByVal pHandle As Integer)
        ' hidRead fills BufferIn starting at index 0, the report ID slot, and ReadDataUSB runs
        ' only when it reports success.
        If hidRead(pHandle, BufferIn(0)) Then
            ReadDataUSB()
        End If

    End Sub

    ' Start and Stop sampling if the label is double clicked
    Private Sub Label9_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ' Sampling on/off goes in BufferOut(8) as 1 or 0, and ADsample_onOff keeps the last value
        ' sent so the next double click sends the opposite.
        BufferOut(1) = ADSampleSelect

        If ADsample_onOff Then
            BufferOut(8) = 0
            ADsample_onOff = False
        Else
            BufferOut(8) = 1
            ADsample_onOff = True
        End If
        SendDataUSB()
    End Sub


    ' Manage the send data to USB
    Public Sub SendDataUSB()

        ' A zero handle means the board is not connected, so nothing is written and wait_ms keeps
        ' its current value.
        If hidGetHandle(ProductID, VendorID) = 0 Then 'if the device is not connected exit procedure
            Exit Sub
        Else
            ' Enable the timer to set to false the device writing and to increase the refresh rate on AD sampling

            wait_ms = True
            ' wait_ms and tmrWms hold off the state refresh in ReadDataUSB for one timer interval
            ' after each command.
            tmrWms.Enabled = True

            ' Send the output data to the device and clear Label 10

            BufferOut(0) = 0
            ' Byte 0 is the report ID slot and is always sent as 0.
            Label10.Text = ""
            ' The whole report, BufferOut(0) to BufferOut(11), goes out in one call.
            hidWriteEx(ProductID, VendorID, BufferOut(0))
            datatosend = False
        End If

    End Sub

    ' Handles the changes event of the radio button types array (OptGPIO.Item.index)
    Private Sub OptGPIO_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptGPIO_0.CheckedChanged
        ' CheckedChanged fires for the option being unchecked as well, so only the newly checked
        ' one sends; this also runs when ReadDataUSB checks an option in code.
        If eventSender.Checked Then
            Dim Index As Short = OptGPIO_0.GetIndex(eventSender)
            If Index = 0 Then
                ' Index 0 is the "In" option.
                BufferOut(1) = GPIO_IN
                BufferOut(2) = GPIO_0
            Else
                ' Index 1 is the Out option.
                BufferOut(1) = GPIO_OUT
                BufferOut(2) = GPIO_0
            End If
            SendDataUSB()
        End If

    End Sub

    ' Handles the changes event of the radio button types array (OptGPIO.Item.index)
    Private Sub OptGPIO_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptGPIO_1.CheckedChanged
        If eventSender.Checked Then
            Dim Index As Short = OptGPIO_1.GetIndex(eventSender)
            If Index = 0 Then
                BufferOut(1) = GPIO_IN
                BufferOut(2) = GPIO_1
            Else
                BufferOut(1) = GPIO_OUT
                BufferOut(2) = GPIO_1
            End If
            SendDataUSB()
        End If

    End Sub


    ' Handles the changes event of the radio button types array (OptGPIO.Item.index)
    Private Sub OptGPIO_2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptGPIO_2.CheckedChanged
        If eventSender.Checked Then
            Dim Index As Short = OptGPIO_2.GetIndex(eventSender)
            If Index = 0 Then
                BufferOut(1) = GPIO_IN
                BufferOut(2) = GPIO_2
            Else
                BufferOut(1) = GPIO_OUT
                BufferOut(2) = GPIO_2
            End If
            SendDataUSB()
        End If

    End Sub

    ' Handles the changes event of the radio button types array (OptGPIO.Item.index)
    Private Sub OptGPIO_3_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptGPIO_3.CheckedChanged
        If eventSender.Checked Then
            Dim Index As Short = OptGPIO_3.GetIndex(eventSender)
            If Index = 0 Then
                BufferOut(1) = GPIO_IN
                BufferOut(2) = GPIO_3
            Else
                BufferOut(1) = GPIO_OUT
                BufferOut(2) = GPIO_3
            End If
            SendDataUSB()
        End If

    End Sub

    ' Handles the changes event of the radio button types array (OptGPIO.Item.index)
    Private Sub OptGPIO_4_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptGPIO_4.CheckedChanged
        If eventSender.Checked Then
            Dim Index As Short = OptGPIO_4.GetIndex(eventSender)
            If Index = 0 Then
                BufferOut(1) = GPIO_IN
                BufferOut(2) = GPIO_4
            Else
                BufferOut(1) = GPIO_OUT
                BufferOut(2) = GPIO_4
            End If
            SendDataUSB()
        End If

    End Sub


    ' Enable or disable the PWM 
    Private Sub OptPwm_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles OptPwm.MouseUp
        ' Wired to MouseUp, not CheckedChanged, so checking OptPwm from ReadDataUSB sends nothing;
        ' index 0 stops the PWM and index 1 starts it.
        Dim Index As Short = OptPwm.GetIndex(eventSender)

        If Index = 0 Then
            BufferOut(1) = PWMselect
            BufferOut(10) = PWMStop
        Else
            BufferOut(1) = PWMselect
            BufferOut(10) = PWMStart
        End If
        SendDataUSB()

    End Sub

    ' Change the value of the pwm signal on scroll of the slide bar
    Private Sub SldPwm_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles sldpwm.Scroll
        BufferOut(1) = PWMselect
        ' Percent is scaled to a byte, e.g. 100 gives 255 and 50 gives 128 (127.5 rounded). The
        ' slider range 0-100 keeps the result between 0 and 255.
        BufferOut(9) = CByte(CShort(2.5500000000000003 * Me.sldpwm.Value))
        BufferOut(10) = PwmChange
        SendDataUSB()
    End Sub


    ' After a certain amount of time disable the refresh block of the device.
    Private Sub tmrWms_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tmrWms.Tick
        ' Disabling the timer inside its own tick makes the hold-off last a single interval.
        tmrWms.Enabled = False
        wait_ms = False
    End Sub


    ' Start the sample of AD if the Bt_onoff button is pressed
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_OnOff.Click
        ' ReadDataUSB sets this tag from bit 0 of BufferIn(17), so "On" means the device reports
        ' sampling active and the click sends &H11, otherwise &H12; the tag is flipped here at
        ' once, before any report confirms it.
        If Bt_OnOff.Tag = "On" Then
            BufferOut(1) = ADSampleSelect
            BufferOut(5) = &H11
            Bt_OnOff.Tag = "Off"
        Else
            BufferOut(1) = ADSampleSelect
            BufferOut(5) = &H12
            Bt_OnOff.Tag = "On"
        End If
        SendDataUSB()
    End Sub


    ' Set the value of intcount variable of tmr0 on keydown
    Private Sub Txtcountvalueinit_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txtcountvalueinit.KeyPress
        ' Only Enter sends the preset; other keys just edit the text.
        If e.KeyChar = Chr(13) Then 'enter
            BufferOut(1) = TMR0Select
            BufferOut(3) = TMR0PreSet

            ' Val returns 0 for non-numeric text, so empty or invalid input sends a start count of
            ' zero, as zero and negative numbers do.
            If Val(Txtcountvalueinit.Text) <= 0 Then
                BufferOut(6) = &H0
                BufferOut(7) = &H0
            Else
                If Val(Txtcountvalueinit.Text) > 65535 Then Txtcountvalueinit.Text = CStr(0)
                ' The count is split into two bytes, e.g. 1000 gives 1000 \ 256 = 3 in
                ' BufferOut(6) and 1000 And 255 = 232 in BufferOut(7), since 3 * 256 + 232 = 1000;
                ' a count above 65535 is first reset to 0.
                BufferOut(6) = CByte(Val(Txtcountvalueinit.Text \ &H100))
                BufferOut(7) = CByte(Val(Txtcountvalueinit.Text) And &HFF)
            End If
            ' ReadDataUSB reads this saved text back on the first report after start.
            SaveSetting(My.Application.Info.Title, "TMRSTVALUE", "TMREvent", Txtcountvalueinit.Text)
            SendDataUSB()
        End If
    End Sub

    ''' <summary>
    ''' Selects the rising edge for the timer in BufferOut(3); optTMR0Falling_Click does the same
    ''' with TMR0_Falling.
    ''' </summary>
    Private Sub optTMR0Rise_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optTMR0Rise.Click
        BufferOut(1) = TMR0Select
        BufferOut(3) = TMR0_Rising
        SendDataUSB()

    End Sub

    Private Sub optTMR0Falling_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optTMR0Falling.Click
        BufferOut(1) = TMR0Select
        BufferOut(3) = TMR0_Falling
        SendDataUSB()
    End Sub

#End Region

#Region "Event manager"

    ' Read the Input buffer from the USB device
    Private Sub ReadDataUSB()
        ' Double so the scaled reading can carry fractions.
        Dim counterData As Double

        'AD1
        counterData = BufferIn(1)

        ' Each channel arrives as a high and a low byte; the 16-bit value is shifted right by the
        ' gap between stored and chosen resolution, then scaled by VREF_default / 2 ^ ad_res and
        ' the multiplier. With ad_resTable 10, ad_res 8, VREF 5 and bytes 3 and 255, 1023 >> 2 =
        ' 255 and 255 * 5 / 256 is about 4.98.
        counterData = (counterData * &H100 + BufferIn(2)) >> (ad_resTable - ad_res(0))
        counterData = counterData * (VREF_default / 2 ^ ad_res(0)) * multiplier(0)
        ' The saved mask is applied with CurrentCulture, so the decimal separator follows the
        ' user's locale.
        Label1(0).Text = counterData.ToString(maskOfValue(0), CurrentCulture)

        'AD2
        counterData = BufferIn(3)
        counterData = (counterData * &H100 + BufferIn(4)) >> (ad_resTable - ad_res(1))

        counterData = counterData * (VREF_default / 2 ^ ad_res(1)) * multiplier(1)
        Label1(1).Text = counterData.ToString(maskOfValue(1), CurrentCulture)

        'AD3
        counterData = BufferIn(5)
        counterData = (counterData * &H100 + BufferIn(6)) >> (ad_resTable - ad_res(2))

        counterData = counterData * (VREF_default / 2 ^ ad_res(2)) * multiplier(2)
        Label1(2).Text = counterData.ToString(maskOfValue(2), CurrentCulture)

        'AD4
        counterData = BufferIn(7)
        counterData = (counterData * &H100 + BufferIn(8)) >> (ad_resTable - ad_res(3))

        counterData = counterData * (VREF_default / 2 ^ ad_res(3)) * multiplier(3)
        Label1(3).Text = counterData.ToString(maskOfValue(3), CurrentCulture)


        'AD5
        counterData = BufferIn(9)
        counterData = (counterData * &H100 + BufferIn(10)) >> (ad_resTable - ad_res(4))

        counterData = counterData * (VREF_default / 2 ^ ad_res(4)) * multiplier(4)
        Label1(4).Text = counterData.ToString(maskOfValue(4), CurrentCulture)

        counterData = BufferIn(11)
        ' Bytes 11 and 12 form the counter, high byte first, e.g. 1 and 2 show 258.
        counterData = counterData * &H100 Or BufferIn(12)
        LblCounter.Text = CStr(counterData)

        ' If the software is starting the program read the values of the previous 
        'time counter initialization
        If firstStart Then 'Copy the value on first start of the form.
            ' The restored count is only displayed here, not sent to the device.
            Txtcountvalueinit.Text = GetSetting(My.Application.Info.Title, "TMRSTVALUE", "TMREvent", "0")
            firstStart = False
        End If

        ' The duty byte is turned back into a percent with the same 2.55 factor used when sending,
        ' e.g. 128 / 2.55 = 50.2, truncated to 50.
        If Int(BufferIn(14) / 2.5500000000000003) <> old_pwmRead Then
            lblduty.Text = CStr(Int(BufferIn(14) / 2.5500000000000003)) & "%"
            sldpwm.Value = CInt(Int(BufferIn(14) / 2.5500000000000003))
            old_pwmRead = CByte(sldpwm.Value)
        End If

        ' The state controls below refresh only when no command went out within the last tmrWms
        ' interval.
        If Not wait_ms Then

            'GPIO radio button types
            If (BufferIn(13) And &H1) = &H1 Then
                ' A set bit in BufferIn(13) means the pin is an input: the In option is checked,
                ' the button is disabled and its color follows the same bit of BufferIn(15); bits
                ' &H1 to &H10 stand for pins 0 to 4.
                OptGPIO_0(0).Checked = True
                btnstate(0).Enabled = False
                If (BufferIn(15) And &H1) = 0 Then
                    btnstate(0).BackColor = System.Drawing.ColorTranslator.FromOle(4210752)
                Else
                    btnstate(0).BackColor = System.Drawing.Color.Green
                End If
            ElseIf (BufferIn(13) And &H1) = 0 Then
                ' Checking an option here fires its CheckedChanged handler, which sends a
                ' direction command back to the device.
                OptGPIO_0(1).Checked = True
            End If


            If (BufferIn(13) And &H2) = &H2 Then
                OptGPIO_1(0).Checked = True
                btnstate(1).Enabled = False
                If (BufferIn(15) And &H2) = 0 Then
                    btnstate(1).BackColor = System.Drawing.ColorTranslator.FromOle(4210752)
                Else
                    btnstate(1).BackColor = System.Drawing.Color.Green
                End If
            ElseIf (BufferIn(13) And &H2) = 0 Then
                OptGPIO_1(1).Checked = True

            End If

            If (BufferIn(13) And &H4) = &H4 Then
                OptGPIO_2(0).Checked = True
                btnstate(2).Enabled = False
                If (BufferIn(15) And &H4) = 0 Then
                    btnstate(2).BackColor = System.Drawing.ColorTranslator.FromOle(4210752)
                Else
                    btnstate(2).BackColor = System.Drawing.Color.Green
                End If
            ElseIf (BufferIn(13) And &H4) = 0 Then
                OptGPIO_2(1).Checked = True

            End If

            If (BufferIn(13) And &H8) = &H8 Then
                OptGPIO_3(0).Checked = True
                btnstate(3).Enabled = False
                If (BufferIn(15) And &H8) = 0 Then
                    btnstate(3).BackColor = System.Drawing.ColorTranslator.FromOle(4210752)
                Else
                    btnstate(3).BackColor = System.Drawing.Color.Green
                End If
            ElseIf (BufferIn(13) And &H8) = 0 Then
                OptGPIO_3(1).Checked = True

            End If

            If (BufferIn(13) And &H10) = &H10 Then
                OptGPIO_4(0).Checked = True
                btnstate(4).Enabled = False
                If (BufferIn(15) And &H10) = 0 Then
                    btnstate(4).BackColor = System.Drawing.ColorTranslator.FromOle(4210752)
                Else
                    btnstate(4).BackColor = System.Drawing.Color.Green
                End If
            ElseIf (BufferIn(13) And &H10) = 0 Then
                OptGPIO_4(1).Checked = True

            End If


            'PWM 
            If (BufferIn(17) And &H4) = 0 Then
                ' Bit &H4 of BufferIn(17) decides which PWM option is checked: clear checks index
                ' 0 (stop), set checks index 1 (start).
                OptPwm(0).Checked = True
            Else
                OptPwm(1).Checked = True
            End If

            ' For output pins the button is enabled, so a click sends GPIO_Hi_Low, and its color
            ' follows the pin's bit in BufferIn(15).
            If (BufferIn(13) And &H1) = 0 Then
                If (BufferIn(15) And &H1) = &H1 Then
                    btnstate(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0)
                    btnstate(0).Enabled = True
                ElseIf (BufferIn(15) And &H1) = 0 Then
                    btnstate(0).BackColor = System.Drawing.ColorTranslator.FromOle(&HFF0000)
                    btnstate(0).Enabled = True
                End If
            End If
            If (BufferIn(13) And &H2) = 0 Then
                If (BufferIn(15) And &H2) = &H2 Then
                    btnstate(1).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0)
                    btnstate(1).Enabled = True
                ElseIf (BufferIn(15) And &H2) = 0 Then
                    btnstate(1).BackColor = System.Drawing.ColorTranslator.FromOle(&HFF0000)
                    btnstate(1).Enabled = True
                End If
            End If
            If (BufferIn(13) And &H4) = 0 Then
                If (BufferIn(15) And &H4) = &H4 Then
                    btnstate(2).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0)
                    btnstate(2).Enabled = True
                ElseIf (BufferIn(15) And &H4) = 0 Then
                    btnstate(2).BackColor = System.Drawing.ColorTranslator.FromOle(&HFF0000)
                    btnstate(2).Enabled = True
                End If
            End If
            If (BufferIn(13) And &H8) = 0 Then
                If (BufferIn(15) And &H8) = &H8 Then
                    btnstate(3).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0)
                    btnstate(3).Enabled = True
                ElseIf (BufferIn(15) And &H8) = 0 Then
                    btnstate(3).BackColor = System.Drawing.ColorTranslator.FromOle(&HFF0000)
                    btnstate(3).Enabled = True
                End If
            End If
            If (BufferIn(13) And &H10) = 0 Then
                If (BufferIn(15) And &H10) = &H10 Then
                    btnstate(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0)
                    btnstate(4).Enabled = True
                ElseIf (BufferIn(15) And &H10) = 0 Then
                    btnstate(4).BackColor = System.Drawing.ColorTranslator.FromOle(&HFF0000)
                    btnstate(4).Enabled = True
                End If
            End If

            ' The low six bits of BufferIn(16) carry the sample rate in ms; values outside 1 to 13
            ' leave lblsrate unchanged.
            Select Case BufferIn(16) And &H3F
                Case 1
                    lblsrate.Text = "1ms"
                Case 2
                    lblsrate.Text = "2ms"
                Case 3
                    lblsrate.Text = "3ms"
                Case 4
                    lblsrate.Text = "4ms"
                Case 5
                    lblsrate.Text = "5ms"
                Case 6
                    lblsrate.Text = "6ms"
                Case 7
                    lblsrate.Text = "7ms"
                Case 8
                    lblsrate.Text = "8ms"
                Case 9
                    lblsrate.Text = "9ms"
                Case 10
                    lblsrate.Text = "10ms"
                Case 11
                    lblsrate.Text = "11ms"
                Case 12
                    lblsrate.Text = "12ms"
                Case 13
                    lblsrate.Text = "13ms"
            End Select

            ' Bits 4 and 5 of BufferIn(17) select the prescaler 1, 2, 4 or 8.
            Select Case BufferIn(17) And &H30
                Case &H0
                    Lblprescaler.Text = "1"
                Case &H10
                    Lblprescaler.Text = "2"
                Case &H20
                    Lblprescaler.Text = "4"
                Case &H30
                    Lblprescaler.Text = "8"
            End Select


            ' Must follow the prescaler Select Case, because it reads that label back with Val;
            ' rate 5 with prescaler 4 shows "20 ms/rate".
            Lbltsample.Text = CStr((BufferIn(16) And &H3F) * Val(Lblprescaler.Text)) & " ms/rate"
            Label17.Text = "5-ch at"

            ' Copied once after load or a combo change, then cleared, so later reports leave the
            ' combo text alone.
            If cboSampleShow Then
                cbosamplerate.Text = lblsrate.Text
                Cboprescaler.Text = Lblprescaler.Text
                cboSampleShow = False
            End If

            ' The tag written here is what Button1_Click reads to choose its next command.
            Select Case BufferIn(17) And &H1
                Case &H0
                    Bt_OnOff.Tag = "Off"
                    Bt_OnOff.Text = "Sample Off"
                Case &H1
                    Bt_OnOff.Tag = "On"
                    Bt_OnOff.Text = "Sample On"
            End Select

            ' Bit value 2 of BufferIn(17) picks the timer start or stop option; both are wired to
            ' MouseUp, so checking them here sends nothing.
            Select Case BufferIn(17) And 2
                Case 2
                    If Not Opttmr0start.Checked Then Opttmr0start.Checked = True
                Case 0
                    If Not Opttmr0stop.Checked Then Opttmr0stop.Checked = True
            End Select


            ' Bit value 8 of BufferIn(17) picks the rising or falling edge option.
            Select Case BufferIn(17) And 8
                Case 0
                    optTMR0Falling.Checked = True
                Case 8
                    optTMR0Rise.Checked = True
            End Select

            Label14.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Start and stop send TMR0_On and TMR0_Off in BufferOut(3), and only on a mouse click.
    ''' </summary>
    Private Sub Opttmr0start_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Opttmr0start.MouseUp
        BufferOut(1) = TMR0Select
        BufferOut(3) = TMR0_On
        SendDataUSB()
    End Sub
    Private Sub Opttmr0stop_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Opttmr0stop.MouseUp
        BufferOut(1) = TMR0Select
        BufferOut(3) = TMR0_Off
        SendDataUSB()
    End Sub

    Private Sub AboutToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem1.Click
        AboutBox1.Show(Me)
    End Sub


    Private Sub RemoteADToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoteADToolStripMenuItem.Click
        Form2.Show(Me)
    End Sub

    ' Manage the Labels setting shows and strings types
    Public Sub Settypes()
        'Call module lbl_refresh
        Dim lblUpdate As New lbl_Refresh

        'Set preferences to each label
        lblUpdate.labels_Clear()

        'Update info labels
        _LblType_0.Text = Module1.Value_Name(0)
        _Lbltype_1.Text = Module1.Value_Name(1)
        _Lbltype_2.Text = Module1.Value_Name(2)
        _Lbltype_3.Text = Module1.Value_Name(3)
        _Lbltype_4.Text = Module1.Value_Name(4)

        ' Each reading label shows its raw mask string until the next report formats a value into
        ' it.
        For kL As Byte = 0 To 4
            Label1(kL).Text = Module1.maskOfValue(kL)
        Next
        lblUpdate.labels_Refresh()

        lblUpdate = Nothing

    End Sub


    ''' <summary>
    ''' Sends a preset of zero and clears the text box without SaveSetting, so the stored start
    ''' count stays as it was.
    ''' </summary>
    Private Sub tmrReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrReset.Click
        BufferOut(1) = TMR0Select
        BufferOut(3) = TMR0PreSet
        BufferOut(6) = &H0
        BufferOut(7) = &H0
        Txtcountvalueinit.Text = CStr(0)
        SendDataUSB()
    End Sub
#End Region

#Region "ToolTips Management"
    Private Sub Bt_OnOff_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_OnOff.MouseHover
        ToolTip1.SetToolTip(Bt_OnOff, "Sample Rate On/Off")
    End Sub


    Private Sub _OptGPIO_0_0_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _OptGPIO_0_0.MouseHover
        ToolTip1.SetToolTip(_OptGPIO_0_0, "Set to In")

    End Sub

    Private Sub _OptGPIO_0_1_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _OptGPIO_0_1.MouseHover
        ToolTip1.SetToolTip(_OptGPIO_0_1, "Set to Out")
    End Sub

    Private Sub _btnstate_0_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _btnstate_0.MouseHover
        ' Only pin 0's button gets this hover text, chosen from the button's current color and
        ' whether pin 0's Out option is enabled.
        If _btnstate_0.BackColor.ToArgb = System.Drawing.Color.Blue.ToArgb Then
            ToolTip1.SetToolTip(_btnstate_0, "Click to enable this GPIO")
        ElseIf _OptGPIO_0_1.Enabled Then
            ToolTip1.SetToolTip(_btnstate_0, "Shows the status of this GPIO")
        End If
    End Sub
#End Region


#Region "NotifyIcon Management"
    Private Sub setNotifyIconParam()
        NotifyIcon1.Text = "RDAQ - MRF24J40MA"
        NotifyIcon1.BalloonTipTitle = My.Application.Info.Title & "  " & progSerial
        NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
        NotifyIcon1.Icon = Me.Icon
        NotifyIcon1.Visible = True
    End Sub

    Private Sub TmrNotifyIcon_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrNotifyIcon.Tick
        ' Shows the text last set by OnPlugged or OnUnplugged, and disabling the timer limits it
        ' to one balloon per event.
        NotifyIcon1.BalloonTipText = textToolTipIcon
        NotifyIcon1.ShowBalloonTip(30)
        TmrNotifyIcon.Enabled = False
    End Sub

#End Region

End Class
