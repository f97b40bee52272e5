' Turns raw request bytes handed over by a communication server into replies from the plunger
' controller, and emits readable trace lines for each exchange. The public MyRxCallback points at
' ProcessSocketDataCallback, which routes each request through MySimulator.Invoke into
' ProcessModbus. ProcessModbus asks MyController.ModbusCmd for the reply, then logs the request
' and reply as hex or through the two debug parsers, as TraceOptions selects. StopServer clears
' both delegates.
Imports System.Net.Sockets
Imports PlungerController.Controller
Imports System.Text


Public Class ModbusServer
    Enum ModbusCodes
        READ_COIL = 1
        READ_DISCRETE = 2
        READ_HOLDING = 3
        READ_INPUT = 4
        WRITE_SINGLE_COIL = 5
        WRITE_SINGLE_REG = 6
        WRITE_MULTI_COIL = 15
        WRITE_MULTI_REG = 16
    End Enum

    ''' <summary>
    ''' Public so the communication server can call it for each received buffer; it is set in the
    ''' constructor and cleared by StopServer.
    ''' </summary>
    Public MyRxCallback As CommunicationServer.ProcessMsgDelegate
    Private MyProcessModbusDel As ProcessModbusDelegate
    Private MySimulator As Simulator
    Private MyController As PlungerController.Controller
    ''' <summary>
    ''' The keys rx, tx and hex select what ProcessModbus logs.
    ''' </summary>
    Dim TraceOptions As New Dictionary(Of String, Boolean)

    Private mbCodeLookup As New Dictionary(Of Integer, String)
    Public Sub New(ByRef TheSimulator As Simulator, ByRef TheController As PlungerController.Controller)
        MySimulator = TheSimulator
        MyController = TheController
        MyRxCallback = AddressOf ProcessSocketDataCallback
        MyProcessModbusDel = AddressOf ProcessModbus
        ' Labels are padded to seven characters so trace columns line up; a code missing here
        ' makes either debug parser throw and return an empty string.
        mbCodeLookup.Add(ModbusCodes.READ_COIL, "read  1")
        mbCodeLookup.Add(ModbusCodes.READ_DISCRETE, "read  2")
        mbCodeLookup.Add(ModbusCodes.READ_HOLDING, "read  4")
        mbCodeLookup.Add(ModbusCodes.READ_INPUT, "read  3")
        mbCodeLookup.Add(ModbusCodes.WRITE_SINGLE_COIL, "write 1")
        mbCodeLookup.Add(ModbusCodes.WRITE_SINGLE_REG, "write 4")
        mbCodeLookup.Add(ModbusCodes.WRITE_MULTI_COIL, "write 1")
        mbCodeLookup.Add(ModbusCodes.WRITE_MULTI_REG, "write 4")
        TraceOptions.Item("rx") = True
        TraceOptions.Item("tx") = True
        TraceOptions.Item("hex") = False
    End Sub

    Function ArrayReverse(ByVal a As Array) As Array
        Array.Reverse(a)
        Return a
    End Function

    ''' <summary>
    ''' Reads two bytes at index and swaps them relative to host order; on a little-endian host the
    ''' bytes 01 02 give 0x0102 = 258.
    ''' </summary>
    Function ModbusGetUint16(ByVal buffer() As Byte, ByVal index As Integer) As UInt16
        Return BitConverter.ToUInt16(ArrayReverse(BitConverter.GetBytes(BitConverter.ToUInt16(buffer, index))), 0)
    End Function

    Function DebugParseModbus(ByRef buffer() As Byte) As String
        ' do our best to make a nice human readable debug string
        Dim s As String = ""
        Try
            ' Byte 0 is skipped; byte 1 holds the function code and bytes 2-3 the start address.
            Dim fc As Integer = buffer(1)
            Dim reg As UInt16 = ModbusGetUint16(buffer, 2)
            Dim length As Integer = 1
            Dim values As New List(Of String)
            Select Case fc
                Case ModbusCodes.READ_COIL, ModbusCodes.READ_DISCRETE, ModbusCodes.READ_HOLDING, ModbusCodes.READ_INPUT,
                    ModbusCodes.WRITE_MULTI_COIL, ModbusCodes.WRITE_MULTI_REG
                    ' For reads and multi-writes, bytes 4-5 hold the count; single writes keep
                    ' length 1, so their range shows the same address twice.
                    length = ModbusGetUint16(buffer, 4)
                Case Else
                    ' these are all single register responses
            End Select
            ' now parse out the value based on the function code
            Select Case fc
                Case ModbusCodes.WRITE_MULTI_REG
                    Dim numBytes As Integer = buffer(6)
                    ' Register values start at byte 7, after the byte count at byte 6.
                    For index = 0 To length - 1
                        values.Add(ModbusGetUint16(buffer, index * 2 + 7))
                    Next
                Case ModbusCodes.WRITE_SINGLE_REG
                    values.Add(ModbusGetUint16(buffer, 4))
                Case ModbusCodes.WRITE_SINGLE_COIL
                    ' we don't interpret zero and 0Xff here

                Case ModbusCodes.WRITE_MULTI_COIL

            End Select

            ' Example: a read-holding request at 100 for 10 registers gives "read  4:00100 -
            ' 00109".
            s = String.Format("{0,3}:{1,5:00000} - {2,5:00000}", mbCodeLookup(fc), reg, reg + length - 1)
            If values.Count > 0 Then
                s &= String.Format(": {0}", Join(values.ToArray, ","))
            End If

        Catch ex As Exception
            Trace(ex)
        End Try
        Return s
    End Function

    Function GetBits(ByVal b As Byte) As List(Of Integer)
        Dim bits(7) As Integer
        For i = 0 To 7
            ' Bit i is tested against 2^i, so the list runs least significant bit first: 0x05
            ' gives 1,0,1,0,0,0,0,0.
            bits(i) = If((b And CLng(Math.Pow(2, i))) = 0, 0, 1)
        Next
        Return bits.ToList
    End Function

    Function DebugTxParseModbus(ByRef buffer() As Byte) As String
        ' do our best to make a nice human readable debug string
        Dim s As String = ""
        Try
            Dim fc As Integer = buffer(1)
            Dim values As New List(Of String)
            Select Case fc
                Case ModbusCodes.READ_COIL, ModbusCodes.READ_DISCRETE
                    ' Replies carry a byte count at byte 2 and data from byte 3; each byte expands
                    ' to eight bits, so padding bits past the requested count appear too.
                    Dim numBytes As Integer = buffer(2)
                    For i = 0 To numBytes - 1
                        For Each b In GetBits(buffer(i + 3))
                            values.Add(b.ToString)
                        Next
                    Next
                Case ModbusCodes.READ_HOLDING, ModbusCodes.READ_INPUT
                    Dim numBytes As Double = buffer(2)
                    ' A byte count of 4 gives i = 0 to 1, which reads registers from bytes 3 and
                    ' 5.
                    For i = 0 To numBytes / 2 - 1
                        values.Add(ModbusGetUint16(buffer, i * 2 + 3))
                    Next
                Case ModbusCodes.WRITE_SINGLE_COIL

                Case ModbusCodes.WRITE_SINGLE_REG

                Case ModbusCodes.WRITE_MULTI_COIL

                Case ModbusCodes.WRITE_MULTI_REG

            End Select

            s = String.Format("{0,3}", mbCodeLookup(fc))
            If values.Count > 0 Then
                s &= String.Format(": {0}", Join(values.ToArray, ","))
            End If

        Catch ex As Exception
            Trace(ex)
        End Try
        Return s
    End Function

    Private Delegate Function ProcessModbusDelegate(ByRef buffer() As Byte, numByte As Integer) As Byte()
    Public Function ProcessModbus(ByRef buffer() As Byte, numByte As Integer) As Byte()
        Dim timestamp As String = Now.ToString("HH:mm:ss")
        Dim ret() As Byte = MyController.ModbusCmd(buffer)
        If TraceOptions.Item("rx") Then
            If TraceOptions.Item("hex") Then
                ' Hex mode dumps only the first numByte bytes of the buffer.
                Trace("{0,8} RX: {1}", timestamp, BitConverter.ToString(buffer, 0, numByte))
            Else
                Trace("{0,8} RX: {1}", timestamp, DebugParseModbus(buffer))
            End If
        End If
        If TraceOptions.Item("tx") Then
            If TraceOptions.Item("hex") Then
                Trace("{0,8} TX: {1}", timestamp, BitConverter.ToString(ret))
            Else
                Dim s As String = DebugTxParseModbus(ret)
                ' Long replies, such as large coil reads expanded bit by bit, are cut to 100
                ' characters plus " ...".
                If s.Length > 100 Then s = String.Concat(s.Substring(0, 100), " ...")
                Trace("{0,8} TX: {1}", timestamp, s)
            End If
        End If
        ' An empty format yields an empty message, which separates one exchange from the next.
        Trace("", timestamp)
        Return ret
    End Function

    Public Function ProcessSocketDataCallback(ByRef buffer() As Byte, numByte As Integer) As Byte()
        ' Packs buffer and count into an argument array and returns the reply that ProcessModbus
        ' produced.
        Return MySimulator.Invoke(MyProcessModbusDel, New Object() {buffer, numByte})
    End Function

    Public Sub StopServer()
        MyProcessModbusDel = Nothing
        MyRxCallback = Nothing
    End Sub

    Public Event TraceMessage(ByVal msg As String)
    Public Sub Trace(ByVal format As String, ByVal ParamArray args() As Object)
        RaiseEvent TraceMessage(String.Format(format, args))
    End Sub
    Public Sub Trace(ByVal ex As Exception)
        ' Message and stack trace are joined without a separator and passed as the format string
        ' with no arguments.
        Trace(ex.Message & ex.StackTrace)
    End Sub

End Class
