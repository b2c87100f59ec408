Imports System.Threading

Module General

    Public arrBytes() As Byte       'our big byte array (this is our completeter bytes)
    Public arrTemp(3) As Byte       'used to hold our byte values for the temperature conversion
    Public UpperLimitOfArray As Double '11 for 11 bytes, 99 for 99
    Public MyHeader As Double       'either C0, C3 or C5 (what we send as the call)
    Public TimerTick As Double      'timer tick as reported from the unit
    Public MyCheckSum As Double     'checksum sent from unit (replaces total bytes)*'
    Public TheirCheckSum As Double  'our computed total of bytes.. should match their checksum
    Public M11, M12, M13 As Double  'matrix variables
    Public M21, M22, M23 As Double  'matrix variables
    Public M31, M32, M33 As Double  'matrix variables
    Public ElapsedTime As Double    'total time running, comes from micro time not timer
    Public PreviousTime As Double   'the previous time, used to moniture elapsed and other things
    Public flgFirstPass As Boolean  'so we dont set previous until it contains its first expected value
    Public DisplayTimerTickCalc As Double
    Public Determinant As Double    'our result
    Public Limit As Double          'will hold our value for how much percent diff
    Public arrCommand() As Byte     'the 10 byte request we send to the node
    Public BaseStationACK As Double 'reply byte 0, the base station ACK
    Public SOP As Double            'start of packet
    Public DeliveryFlags As Double  'delivery flags
    Public AppDataType As Double    'app data type
    Public NodeAddress As Double    'node address the reply came from
    Public ReplyLength As Double    'reply length
    Public ExtraByte As Double      'extra byte, not used
    Public Command As Double        'command byte echoed back
    Public Roll As Double           'roll in degrees
    Public Pitch As Double          'pitch in degrees
    Public Yaw As Double            'yaw in degrees
    Public LQI As Double            'link quality
    Public RSSI As Double           'signal strength
    ''' <summary>
    ''' Reads four bytes from byteStart, highest first; arrBytes must reach byteStart + 3 or this
    ''' throws.
    ''' </summary>
    Function TimerTickCalc(ByVal byteStart As Integer) As Double
        'we need to convert to a time of sorts
        'This is basically MICROS.. each is 2^24 (16.777216)MS or 16777.216 s
        'Each byte is 2^16 (65536)
        Dim Totals As Double = (arrBytes(byteStart) * (16.777216 * 1000000)) + arrBytes(byteStart + 1) * 65536 + _
      arrBytes(byteStart + 2) * 256 + arrBytes(byteStart + 3)
        ' A raw count of 19660800 gives 1.0 and 39321600 gives 2.0.
        Totals = Totals / 19660800
        ' The four-byte count wraps at 2^32, which is this many scaled units.
        Dim WrapPeriod As Double = 4294967296 / 19660800
        If Totals < 0 Then
            Totals = Math.Round(Totals + WrapPeriod, 2)
        End If
        'update the elapsed time
        'first time through
        If flgFirstPass = False Then
            ' The first reading only seeds PreviousTime, so nothing is added to ElapsedTime yet.
            flgFirstPass = True
        ElseIf Totals - PreviousTime < 0 Then
            ElapsedTime = ElapsedTime + (Totals + WrapPeriod - PreviousTime)
        Else
            ElapsedTime = ElapsedTime + (Totals - PreviousTime)
        End If
        PreviousTime = Totals
        ' Rounded on every call, so rounding error can build up over long runs.
        ElapsedTime = Math.Round(ElapsedTime, 2)
        DisplayTimerTickCalc = Math.Round(Totals, 2)
        Return Totals
    End Function

End Module
