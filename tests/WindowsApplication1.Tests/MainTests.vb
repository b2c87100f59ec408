Imports System.Reflection

' Module General is shared state, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class MainTests
    Implements IDisposable

    Private ReadOnly Form As New Main

    Public Sub New()
        ' Open checks DEVICE_PORT and Write reads DEVICE_EULER on every request, so both must be
        ' set before any sampling starts.
        Environment.SetEnvironmentVariable("DEVICE_PORT", "COM3")
        Environment.SetEnvironmentVariable("DEVICE_EULER", "0.5 -0.25 1")
        Form.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Form.SerialPort1.IsOpen Then Form.SerialPort1.Close()
        Form.Dispose()
    End Sub

    ''' <summary>
    ''' Pumps the message loop so the form's timers and DataReceived handling can run, for at most
    ''' five seconds; a timeout makes the final check return False.
    ''' </summary>
    Private Function WaitFor(ByVal condition As Func(Of Boolean)) As Boolean
        Dim until As Date = Now.AddSeconds(5)
        Do Until condition() OrElse Now > until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return condition()
    End Function

    Private Sub StartSampling(ByVal port As String, ByVal node As Integer)
        Form.cmbCommPort.Text = port
        Form.NumUpDown.Value = node
        Form.SampleToolStripMenuItem.PerformClick()
    End Sub

    <Fact>
    Public Sub ListsThePortsAndNodeOne()
        Assert.Equal(32, Form.cmbCommPort.Items.Count)
        Assert.Equal("1", Form.cmbCommPort.Items(0))
        Assert.Equal("32", Form.cmbCommPort.Items(31))
        Assert.Equal(1D, Form.NumUpDown.Value)
    End Sub

    <Fact>
    Public Sub SamplePollsTheNodeUntilStopped()
        ' Node 300 goes out in request bytes 3 and 4, which the device echoes back, so it appears
        ' again in txtNodeAddress.
        StartSampling("3", 300)
        Assert.True(WaitFor(Function() Form.txtElapsed.Text <> ""))
        Assert.False(Form.cmbCommPort.Enabled)
        Dim elapsed As Double = Val(Form.txtElapsed.Text)
        Assert.True(WaitFor(Function() Val(Form.txtElapsed.Text) > elapsed))
        Assert.Equal(Color.Green, Form.lblCheckSum.ForeColor)

        ' A lost reply: the request is sent again once no reply has come in time.
        Form.SerialPort1.DiscardInBuffer()
        elapsed = Val(Form.txtElapsed.Text)
        Assert.True(WaitFor(Function() Val(Form.txtElapsed.Text) > elapsed))

        ' Stopping keeps the last reply on screen: 0.5 rad times 180/π is 28.6 degrees, -0.25
        ' gives -14.3 and 1 gives 57.3, and the command shows as 206, the decimal value of 0xCE.
        Form.SampleToolStripMenuItem.PerformClick()
        Assert.Equal("28.6", Form.txtRoll.Text)
        Assert.Equal("-14.3", Form.txtPitch.Text)
        Assert.Equal("57.3", Form.txtYaw.Text)
        Assert.Equal("300", Form.txtNodeAddress.Text)
        Assert.Equal("206", Form.txtCommand.Text)
        Assert.Equal(Form.txtMyCS.Text, Form.txtTheirCS.Text)
        Assert.EndsWith("Sampling stopped", Form.txtEvent.Text)
        Assert.False(Form.SerialPort1.IsOpen)
        Assert.True(Form.cmbCommPort.Enabled)
        Assert.True(Form.NumUpDown.Enabled)
    End Sub

    <Fact>
    Public Sub SampleReportsAMissingOrWrongPort()
        Form.SampleToolStripMenuItem.PerformClick()
        Assert.Equal("Comm Port not selected", Form.txtEvent.Text)
        Assert.False(Form.SerialPort1.IsOpen)

        ' COM4 differs from DEVICE_PORT, so Open throws and the form must return its controls to
        ' their idle state.
        StartSampling("4", 1)
        Assert.Contains("Sampling errored: The port 'COM4' does not exist.", Form.txtEvent.Text)
        Assert.False(Form.SampleToolStripMenuItem.Checked)
        Assert.True(Form.cmbCommPort.Enabled)
        Assert.True(Form.NumUpDown.Enabled)
    End Sub

    <Fact>
    Public Sub CheckSumRejectsABadReplyAndKeepsTheLastValues()
        StartSampling("3", 1)
        Assert.True(WaitFor(Function() Form.lblCheckSum.ForeColor = Color.Green))
        Form.SampleToolStripMenuItem.PerformClick()
        ' CheckSum is private, so it is reached by reflection; sampling is stopped first so
        ' arrBytes keeps the last good reply.
        Dim checkSum As MethodInfo = GetType(Main).GetMethod("CheckSum", BindingFlags.NonPublic Or BindingFlags.Instance)
        Assert.True(checkSum.Invoke(Form, Nothing))

        arrBytes(10) = arrBytes(10) Xor 1
        Assert.False(checkSum.Invoke(Form, Nothing))
        ' Cut to 21 bytes, shorter than the 29-byte reply.
        ReDim Preserve arrBytes(20)
        Assert.False(checkSum.Invoke(Form, Nothing))
        ' Rejected replies leave Roll at its last good value.
        Assert.Equal(28.6, Roll)
    End Sub

    <Fact>
    Public Sub TimerTickCalcSeedsThenAddsDifferencesAndWraps()
        flgFirstPass = False
        ElapsedTime = 0
        arrBytes = New Byte() {0, 1, 44, 0, 0}   ' 19660800 ticks: 1 s
        Assert.Equal(1.0, TimerTickCalc(1))
        Assert.Equal(0.0, ElapsedTime)

        arrBytes = New Byte() {0, 2, 88, 0, 0}   ' 2 s
        TimerTickCalc(1)
        Assert.Equal(1.0, ElapsedTime)

        arrBytes = New Byte() {0, 0, 0, 0, 0}    ' the clock wrapped
        TimerTickCalc(1)
        ' After the wrap, the tick difference is taken modulo 2^32, about 218.45 seconds minus 2,
        ' added to the earlier 1.
        Assert.Equal(Math.Round(1 + 4294967296 / 19660800 - 2, 2), ElapsedTime)
    End Sub
End Class
