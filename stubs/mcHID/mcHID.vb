' Stand-in for mcHID.dll, the Windows USB HID library, and for the PIC18F2550 board behind it:
' neither can be had here. Only the members that RDAQ calls. The board is there while the file
' named by the environment variable RDAQ_BOARD exists (always, with its inputs at 0, where the
' variable is not set); the file holds the five analog inputs in converter counts, the total of
' pulses applied to the counter input and the level mask of the five pins.
Public Module mcHIDInterface
    Const BoardHandle As Integer = 1
    Const BoardVendorID As Integer = 1
    Const BoardProductID As Integer = 1
    Const BoardVendorName As String = "RDAQ stubs"
    Const BoardProductName As String = "DAQ board stand-in"

    Private target As Object
    Private WithEvents events As Timer
    Private plugged As Boolean
    Private readNotify As Boolean
    Private report(18) As Byte
    Private haveReport As Boolean
    Private outReport(11) As Byte

    ' Board state
    Private directions, outLevels, pwmDuty, sampleRate, prescaler As Integer
    Private sampling, counterRunning, pwmRunning, risingEdge As Boolean
    Private counter, lastPulses As Integer
    Private analog(4) As Integer

    Public Function ConnectToHID(ByVal targetForm As Form) As Boolean
        target = targetForm
        plugged = False
        ' In this stub, plug, unplug and read events come from this 100 ms timer polling the
        ' inputs file. The mcHID interface instead gets them from mcHID.dll as Windows messages
        ' sent to the host window.
        events = New Timer With {.Interval = 100, .Enabled = True}
        Return True
    End Function

    Public Function DisconnectFromHID() As Boolean
        If events IsNot Nothing Then events.Dispose()
        events = Nothing
        target = Nothing
        plugged = False
        readNotify = False
        Return True
    End Function

    Public Function hidGetHandle(ByVal pVendorID As Integer, ByVal pProductID As Integer) As Integer
        If plugged And pVendorID = BoardVendorID And pProductID = BoardProductID Then Return BoardHandle
        Return 0
    End Function

    Public Function hidGetVendorID(ByVal pHandle As Integer) As Integer
        Return If(pHandle = BoardHandle, BoardVendorID, 0)
    End Function

    Public Function hidGetProductID(ByVal pHandle As Integer) As Integer
        Return If(pHandle = BoardHandle, BoardProductID, 0)
    End Function

    Public Function hidGetVendorName(ByVal pHandle As Integer, ByRef pText As String, ByVal pLen As Integer) As Integer
        Return PutName(pHandle, BoardVendorName, pText, pLen)
    End Function

    Public Function hidGetProductName(ByVal pHandle As Integer, ByRef pText As String, ByVal pLen As Integer) As Integer
        Return PutName(pHandle, BoardProductName, pText, pLen)
    End Function

    Private Function PutName(ByVal pHandle As Integer, ByVal name As String, ByRef pText As String, ByVal pLen As Integer) As Integer
        If pHandle <> BoardHandle Then Return 0
        pText = Left(name, pLen)
        Return pText.Length
    End Function

    Public Sub hidSetReadNotify(ByVal pHandle As Integer, ByVal pValue As Boolean)
        If pHandle = BoardHandle Then readNotify = pValue
    End Sub

    ' Copies the newest input report, report ID first, into the caller's buffer from pData on.
    Public Function hidRead(ByVal pHandle As Integer, ByRef pData As Byte) As Boolean
        If pHandle <> BoardHandle Or Not haveReport Then Return False
        Unsafe.CopyBlockUnaligned(pData, report(0), CUInt(report.Length))
        Return True
    End Function

    ' Sends the 12-byte output report, report ID first, from the caller's pData on; the board
    ' carries out its command.
    Public Function hidWriteEx(ByVal pVendorID As Integer, ByVal pProductID As Integer, ByRef pData As Byte) As Boolean
        If hidGetHandle(pVendorID, pProductID) = 0 Then Return False
        Unsafe.CopyBlockUnaligned(outReport(0), pData, CUInt(outReport.Length))
        Execute()
        Return True
    End Function

    Private Sub events_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles events.Tick
        Dim inputs() As Integer = ReadInputs()
        If (inputs IsNot Nothing) <> plugged Then
            plugged = Not plugged
            If plugged Then
                PowerUp(inputs)
                target.OnPlugged(BoardHandle)
            Else
                readNotify = False
                haveReport = False
                target.OnUnplugged(BoardHandle)
            End If
            target.OnChanged()
        End If
        If Not plugged Then Return
        MakeReport(inputs)
        If readNotify Then target.OnRead(BoardHandle)
    End Sub

    ' The analog inputs, the pulse total and the level mask, or Nothing while the board is away.
    Private Function ReadInputs() As Integer()
        Dim inputs(6) As Integer
        Dim path As String = Environment.GetEnvironmentVariable("RDAQ_BOARD")
        If String.IsNullOrEmpty(path) Then Return inputs
        If Not File.Exists(path) Then Return Nothing
        Dim words() As String = File.ReadAllText(path).Split(New Char() {" "c, ControlChars.Tab, ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
        For i As Integer = 0 To Math.Min(words.Length, inputs.Length) - 1
            inputs(i) = CInt(Val(words(i)))
        Next
        Return inputs
    End Function

    Private Sub PowerUp(ByVal inputs() As Integer)
        directions = &H1F
        outLevels = 0
        sampling = True
        sampleRate = 10
        prescaler = 0
        counterRunning = False
        counter = 0
        risingEdge = True
        pwmRunning = False
        pwmDuty = 0
        lastPulses = inputs(5)
        Array.Clear(analog, 0, analog.Length)
    End Sub

    Private Sub MakeReport(ByVal inputs() As Integer)
        If counterRunning Then counter = (counter + inputs(5) - lastPulses) And &HFFFF
        lastPulses = inputs(5)
        report(0) = 0
        For i As Integer = 0 To 4
            If sampling Then analog(i) = inputs(i) And &HFFFF
            report(1 + 2 * i) = CByte(analog(i) >> 8)
            report(2 + 2 * i) = CByte(analog(i) And &HFF)
        Next
        report(11) = CByte(counter >> 8)
        report(12) = CByte(counter And &HFF)
        report(13) = CByte(directions)
        report(14) = CByte(pwmDuty)
        report(15) = CByte(((outLevels And Not directions) Or (inputs(6) And directions)) And &H1F)
        report(16) = CByte(sampleRate)
        report(17) = CByte(If(sampling, 1, 0) Or If(counterRunning, 2, 0) Or If(pwmRunning, 4, 0) Or If(risingEdge, 8, 0) Or prescaler << 4)
        haveReport = True
    End Sub

    ' Pin code 5 is pin 0, codes 1-4 are pins 1-4.
    Private Function PinBit(ByVal code As Byte) As Integer
        Select Case code
            Case 5
                Return 1
            Case 1 To 4
                Return 1 << code
        End Select
        Return 0
    End Function

    Private Sub Execute()
        Select Case outReport(1)
            Case 1
                directions = directions Or PinBit(outReport(2))
            Case 2
                directions = directions And Not PinBit(outReport(2))
            Case 3
                Select Case outReport(10)
                    Case 16
                        pwmRunning = False
                    Case 32
                        pwmRunning = True
                    Case 48
                        pwmDuty = outReport(9)
                End Select
            Case 4
                Select Case outReport(3)
                    Case 1
                        counter = outReport(6) * 256 + outReport(7)
                    Case 2
                        counter = 0
                    Case 3, 4
                        counterRunning = outReport(3) = 3
                    Case 5, 6
                        risingEdge = outReport(3) = 5
                End Select
            Case 5
                outLevels = outLevels Xor (PinBit(outReport(4)) And Not directions)
            Case 6
                Select Case outReport(5)
                    Case 0 To 12
                        sampleRate = outReport(5) + 1
                    Case &HD To &H10
                        prescaler = outReport(5) - &HD
                    Case &H11, &H12
                        sampling = outReport(5) = &H12
                End Select
        End Select
    End Sub
End Module
