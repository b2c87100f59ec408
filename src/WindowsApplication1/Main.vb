Public Class Main
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        End
    End Sub

    Private Sub Main_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        For i = 1 To 32
            ' Str pads a leading space for the sign, which Trim removes. The "COM" prefix is added
            ' when the port is opened.
            cmbCommPort.Items.Add(Trim(Str(i)))
        Next i

        ' DataReceived runs on a worker thread and hands itself to the UI thread before it writes
        ' to controls. This also turns off the cross-thread check.
        CheckForIllegalCrossThreadCalls = False
    End Sub

    Private Sub SampleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SampleToolStripMenuItem.Click
        On Error GoTo SamplingError
        Dim x As Double

        If cmbCommPort.Text = "" Then
            ReportEvent("Comm Port not selected")
            Exit Sub
        End If

        If SampleToolStripMenuItem.Checked = False Then
            ReportEvent("Sampling started")
            SampleToolStripMenuItem.Checked = True
            ' The command is built only once here, so the port and node can't change while
            ' sampling.
            cmbCommPort.Enabled = False
            NumUpDown.Enabled = False
            ' elapsed time
            ElapsedTime = 0
            PreviousTime = 0
            flgFirstPass = False

            SerialPort1.PortName = "COM" & Trim(cmbCommPort.Text)

            'SET THE SERIAL PORT BUFFER FOR THE NUMBER OF INCOMING BYTES
            'This number is the receive buffer for the PC side whatever that number is we
            'will check to make sure it matches the number of bytes in the message
            ' data packet = 29 bytes
            ' checksum = 2 bits, the 30th byte is not used in this transfer


            SerialPort1.ReceivedBytesThreshold = 29
            ' DataReceived fires once 29 bytes are buffered, the size of one full reply, so a
            ' complete packet is usually there to read.
            SerialPort1.Open()


            'DECLARE THE COMMAND
            ' Command = 
            ' 0xAA
            ' 0x0B
            ' Node Address High       ** not used
            ' Node Address Low        ** not used
            ' 0x02
            ' 0x00
            ' 0xCE  Read Eular Angles
            ' Get Command
            ' Ck High 
            ' CK low
            ReDim arrCommand(9)
            ' The checksum is the sum of command bytes 1 to 7, where 206 is 0xCE. For node 1 this
            ' is 11+0+1+2+0+206 = 220, giving CK high 0 and CK low 220.
            x = 11 + (NumUpDown.Value \ 256) + (NumUpDown.Value Mod 256) + 2 + 0 + 206  ' This becomes your checksum
            arrCommand(0) = &HAA   'INDICATES THE START OF MESSAGE BYTE 0
            arrCommand(1) = 11     'THE MESSAGE WILL BE 10 BYTES
            arrCommand(2) = 0      'Node ID might be
            ' The node range is 1 to 65534, so both halves fit in a byte. For example, 300 gives
            ' high 1 and low 44.
            arrCommand(3) = NumUpDown.Value \ 256    'High byte of node
            arrCommand(4) = NumUpDown.Value Mod 256  'Low byte of node
            arrCommand(5) = 2 'THE APPLICATION IS INERTIA-LINK
            arrCommand(6) = 0  'THIS BYTE IS NOT USED BY INERTIA-LINK
            arrCommand(7) = &HCE ' This is the command (Get Euler Angles)
            arrCommand(8) = x \ 256  'CK High
            arrCommand(9) = x Mod 256  'CK low

            SerialPort1.Write(arrCommand, 0, 10)
            tmrResend.Start()

        ElseIf SampleToolStripMenuItem.Checked = True Then
            tmrResend.Stop()
            SerialPort1.Close()
            ReportEvent("Sampling stopped")
            SampleToolStripMenuItem.Checked = False
            lblCheckSum.ForeColor = Color.Red
            cmbCommPort.Enabled = True
            NumUpDown.Enabled = True
        End If
        Exit Sub
SamplingError:
        ' This is reached, for example, when Open fails on a port that doesn't exist. The controls
        ' are unlocked again so another port can be chosen.
        If SerialPort1.IsOpen = True Then
            SerialPort1.Close()
        End If
        ReportEvent("Sampling errored: " & Err.Description)
        SampleToolStripMenuItem.Checked = False
        lblCheckSum.ForeColor = Color.Red
        cmbCommPort.Enabled = True
        NumUpDown.Enabled = True
    End Sub

    Private Function ReportEvent(ByVal MyEvent As String) As Boolean
        If txtEvent.Text = "" Then
            txtEvent.Text = MyEvent
        Else
            txtEvent.Text = txtEvent.Text & vbCrLf & MyEvent
        End If
    End Function


    Private Function CheckSum() As Boolean
        Dim x As Double
        Dim arrTemp(3) As Byte
        ' A reply shorter than 29 bytes makes the indexing throw, and it ends up here as False.
        On Error GoTo DataBad
        'Check to see if the checksum is correct
        TheirCheckSum = 0
        ' The sum covers bytes 2 to 24 only, so the ACK, the start byte, LQI and RSSI are left
        ' out. It is compared with the big-endian value in bytes 27 and 28.
        For x = 2 To 24
            TheirCheckSum = TheirCheckSum + arrBytes(x)
        Next
        'First Overflow value in these arrBytes 
        TheirCheckSum = TheirCheckSum Mod 65536
        MyCheckSum = arrBytes(27) * 256 + arrBytes(28)

        ' On a mismatch nothing is unpacked, so the shared fields keep the last good values.
        If (MyCheckSum = TheirCheckSum) Then

            CheckSum = True
            BaseStationACK = arrBytes(0)
            SOP = arrBytes(1)
            DeliveryFlags = arrBytes(2)
            AppDataType = arrBytes(3)
            NodeAddress = arrBytes(4) * 256 + arrBytes(5)
            ReplyLength = arrBytes(6)
            ExtraByte = arrBytes(7)
            Command = arrBytes(8)

            'Change from Endian to Big Endian Format 
            arrTemp(0) = arrBytes(12)
            arrTemp(1) = arrBytes(11)
            arrTemp(2) = arrBytes(10)
            arrTemp(3) = arrBytes(9)
            ' Bytes 9 to 12 hold roll big-endian. Reversing them lets BitConverter decode the
            ' float on a little-endian machine.
            Roll = BitConverter.ToSingle(arrTemp, 0)
            Roll = Roll * (180 / 3.14159) ' convert to degrees
            ' For example, 0.5 rad becomes 28.6478 degrees and shows as 28.6.
            Roll = System.Math.Round(Roll, 1)

            arrTemp(0) = arrBytes(16)
            arrTemp(1) = arrBytes(15)
            arrTemp(2) = arrBytes(14)
            arrTemp(3) = arrBytes(13)
            Pitch = BitConverter.ToSingle(arrTemp, 0)
            Pitch = Pitch * (180 / 3.14159) ' convert to degrees
            Pitch = System.Math.Round(Pitch, 1)

            arrTemp(0) = arrBytes(20)
            arrTemp(1) = arrBytes(19)
            arrTemp(2) = arrBytes(18)
            arrTemp(3) = arrBytes(17)
            Yaw = BitConverter.ToSingle(arrTemp, 0)
            Yaw = Yaw * (180 / 3.14159) ' convert to degrees
            Yaw = System.Math.Round(Yaw, 1)

            TimerTick = TimerTickCalc(21)

            LQI = arrBytes(25)
            RSSI = arrBytes(26)
        Else
            Return False
        End If
        Exit Function
DataBad:
        Return False
    End Function

    ''' <summary>
    ''' Each reply, good or bad, sends the next request, so this handler drives the polling loop.
    ''' </summary>
    Private Sub SerialPort1_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived
        On Error GoTo DataBad
        If InvokeRequired Then
            BeginInvoke(New System.IO.Ports.SerialDataReceivedEventHandler(AddressOf SerialPort1_DataReceived), sender, e)
            Exit Sub
        End If

        If SerialPort1.BytesToRead = 0 Then
            Exit Sub
        End If
        ' A reply came, so the resend timer counts again from here.
        tmrResend.Stop()
        tmrResend.Start()

        'DIM ARRBYTES (custom size, only important if name = arrBytes)
        UpperLimitOfArray = SerialPort1.BytesToRead - 1
        ' The array is sized to whatever is waiting, which can be more than one packet.
        ReDim arrBytes(UpperLimitOfArray)
        'READ DATA FROM SERIAL BUFFER 
        'arrBytes = Input array of bytes 
        '0        = Start at zero 
        'UpperLimitOfArray + 1 = The amount of bytes the array was sized for.
        SerialPort1.Read(arrBytes, 0, UpperLimitOfArray + 1)

        'If we have nothing then send the request again
        If UBound(arrBytes) = -1 Then
            lblCheckSum.ForeColor = Color.Red
            SerialPort1.Write(arrCommand, 0, 10)
            Exit Sub
        End If

        'IF WE HAVE BYTES NOT AS EXPECTED, RESEND REQUEST
        If Not (UBound(arrBytes) = 28) OrElse Not (arrBytes(0) = 170) And Not (arrBytes(1) = 170) Then
            lblCheckSum.ForeColor = Color.Red
            SerialPort1.Write(arrCommand, 0, 10)
            Exit Sub
        End If

        ' A failed checksum leaves the label red and asks again instead of showing stale data.
        If CheckSum() = False Then
            lblCheckSum.ForeColor = Color.Red
            SerialPort1.Write(arrCommand, 0, 10)
            Exit Sub
        End If

        lblCheckSum.ForeColor = Color.Green

        txtBaseStationACK.Text = BaseStationACK
        txtSOP.Text = SOP
        txtDeliveryFlags.Text = DeliveryFlags
        txtAppDataType.Text = AppDataType
        txtNodeAddress.Text = NodeAddress
        txtReplyLength.Text = ReplyLength
        txtExtraByte.Text = ExtraByte
        txtCommand.Text = Command

        txtRoll.Text = Roll
        txtPitch.Text = Pitch
        txtYaw.Text = Yaw
        txtTimerTick.Text = DisplayTimerTickCalc

        txtLQI.Text = LQI
        txtRSSI.Text = RSSI
        txtMyCS.Text = MyCheckSum
        txtTheirCS.Text = TheirCheckSum

        'calculate elapsed time
        txtElapsed.Text = ElapsedTime

        'Send the command back out
        SerialPort1.Write(arrCommand, 0, 10)
        Exit Sub

' Closing the port sends no further request, which ends polling; sampling is stopped and reported.
DataBad:
        If SerialPort1.IsOpen = True Then
            ReportEvent("Sampling errored: " & Err.Description)
            SerialPort1.Close()
            SampleToolStripMenuItem_Click(Nothing, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' No full reply came within the interval: what part of one arrived is dropped and the request
    ''' is sent again.
    ''' </summary>
    Private Sub tmrResend_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrResend.Tick
        On Error GoTo ResendError
        SerialPort1.DiscardInBuffer()
        SerialPort1.Write(arrCommand, 0, 10)
        Exit Sub
ResendError:
        ReportEvent("Sampling errored: " & Err.Description)
        SampleToolStripMenuItem_Click(Nothing, Nothing)
    End Sub
End Class
