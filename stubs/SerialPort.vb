' Stand-in for the serial port with the wireless sensor node behind its base station, for builds
' off Windows: Mono's SerialPort can't run this program. The device sits on the port named by
' DEVICE_PORT (say COM3) and answers each "get Euler angles" request (0xCE) with one 29-byte reply
' holding the roll, pitch and yaw in radians from DEVICE_EULER ("roll pitch yaw").
Imports System.ComponentModel
Imports System.Globalization
Imports System.IO

Namespace Global.System.IO.Ports

    Public Class SerialPort
        Inherits Component

        Public Event DataReceived As SerialDataReceivedEventHandler
        Public BaudRate As Integer
        Public PortName As String
        Public ReceivedBytesThreshold As Integer = 1

        Private ReadOnly Pending As New List(Of Byte)
        Private ReadOnly Clock As New Stopwatch
        Private PortOpen As Boolean

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property IsOpen As Boolean
            Get
                Return PortOpen
            End Get
        End Property

        Public ReadOnly Property BytesToRead As Integer
            Get
                SyncLock Pending
                    Return Pending.Count
                End SyncLock
            End Get
        End Property

        Public Sub Open()
            If PortName <> Environment.GetEnvironmentVariable("DEVICE_PORT") Then
                Throw New IOException("The port '" & PortName & "' does not exist.")
            End If
            Clock.Restart()
            PortOpen = True
        End Sub

        Public Sub Close()
            SyncLock Pending
                PortOpen = False
                Pending.Clear()
            End SyncLock
        End Sub

        Public Sub DiscardInBuffer()
            SyncLock Pending
                Pending.Clear()
            End SyncLock
        End Sub

        Public Function Read(ByVal buffer() As Byte, ByVal offset As Integer, ByVal count As Integer) As Integer
            SyncLock Pending
                count = Math.Min(count, Pending.Count)
                Pending.CopyTo(0, buffer, offset, count)
                Pending.RemoveRange(0, count)
            End SyncLock
            Return count
        End Function

        ' The device answers a request that starts with 0xAA, asks for 0xCE and carries the sum of
        ' its bytes 1 to 7, high byte first, in bytes 8 and 9. Anything else gets no answer.
        Public Sub Write(ByVal buffer() As Byte, ByVal offset As Integer, ByVal count As Integer)
            If Not PortOpen Then Throw New InvalidOperationException("The port is closed.")
            Dim request(count - 1) As Byte
            Array.Copy(buffer, offset, request, 0, count)
            Dim sum As Integer = 0
            For i As Integer = 1 To 7
                sum = sum + request(i)
            Next
            If count <> 10 OrElse request(0) <> &HAA OrElse request(7) <> &HCE OrElse request(8) * 256 + request(9) <> sum Then
                Exit Sub
            End If

            Dim reply As New List(Of Byte) From {&HAA, &HAA, 0, 2, request(3), request(4), 20, 0, request(7)}
            For Each angle As String In If(Environment.GetEnvironmentVariable("DEVICE_EULER"), "0 0 0").Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
                AddBigEndian(reply, BitConverter.GetBytes(Single.Parse(angle, CultureInfo.InvariantCulture)))
            Next
            AddBigEndian(reply, BitConverter.GetBytes(CUInt(CULng(Clock.Elapsed.TotalSeconds * 19660800) Mod 4294967296UL)))
            reply.Add(255) 'LQI
            reply.Add(200) 'RSSI
            sum = 0
            For i As Integer = 2 To 24
                sum = sum + reply(i)
            Next
            reply.Add(CByte((sum Mod 65536) \ 256))
            reply.Add(CByte(sum Mod 256))

            SyncLock Pending
                Pending.AddRange(reply)
            End SyncLock
            Threading.ThreadPool.QueueUserWorkItem(AddressOf Receive)
        End Sub

        ' The reply takes a moment over the air; then DataReceived is raised on a worker thread once
        ' ReceivedBytesThreshold bytes wait, unless the port was closed meanwhile.
        Private Sub Receive(ByVal state As Object)
            Threading.Thread.Sleep(20)
            SyncLock Pending
                If Not PortOpen OrElse Pending.Count < ReceivedBytesThreshold Then Exit Sub
            End SyncLock
            RaiseEvent DataReceived(Me, Nothing)
        End Sub

        Private Shared Sub AddBigEndian(ByVal reply As List(Of Byte), ByVal value() As Byte)
            If BitConverter.IsLittleEndian Then Array.Reverse(value)
            reply.AddRange(value)
        End Sub
    End Class

End Namespace
