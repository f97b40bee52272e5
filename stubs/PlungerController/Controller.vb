' STAND-IN: the real controller core is the maker's separate device library, which cannot be had.
' This plain replacement keeps only the members the simulator calls: it stores what it is given,
' keeps a clock, a digit entry and six settings words, and answers Modbus frames from that state.
Imports System.IO

Public Class Controller
    Implements IDisposable

    Public Enum Key
        Zero
        One
        Two
        Three
        Four
        Five
        Six
        Seven
        Eight
        Nine
        Cancel
        Open
        Close
        Timers
        History
        Install
        Up
        Down
        Left
        Right
        [Select]
        Shortcut
        Delete
    End Enum

    Public Enum Model
        ALiEn2 = 0
        ALiEn2Expert = 1
        CR = 2
    End Enum

    Public Enum Sensor
        Solar = 0
        Battery = 1
        Line_Pressure = 2
        Tubing_Pressure = 3
        Casing_Pressure = 4
        Differential_Pressure = 5
        linePressure = Line_Pressure
        tubingPressure = Tubing_Pressure
        casingPressure = Casing_Pressure
        diffPressure = Differential_Pressure
        flowDP = Differential_Pressure
    End Enum

    Public Enum Valve
        A
        B
        C
    End Enum

    Public Enum Switch
        PAS_Power
        LP_Power
        CP_Power_High
        CP_Power_Low
        plungerArrivalSwitch
    End Enum

    Public Enum DigitalOut
        LP_Power
        CP_Power
    End Enum

    Public Enum Feature
        Pit_Boss_II
        modbus
    End Enum

    Const TicksPerSecond As Integer = 100
    Shared ReadOnly DefaultFlash() As UShort = {0, 10000, 10000, 10000, 1500, 1000}

    ' The Modbus map: coils are valves A to C then the outputs; discrete inputs are the switches
    ' then the sensors' tripped states; input registers are the sensors, velocity, velocity code
    ' and model; holding registers are the settings words.
    Private coils(4) As Boolean
    Private discreteInputs(10) As Boolean
    Private inputRegisters(8) As UShort
    Private flash() As UShort = CType(DefaultFlash.Clone(), UShort())
    Private features As New Dictionary(Of Feature, Boolean)

    Private entry As String = ""
    Private lastKey As Key?
    Private clock As Stopwatch = Stopwatch.StartNew()
    Private advancedTicks As Long

    Public Sub SetSensorVal(sensor As Sensor, value As Integer)
        inputRegisters(sensor) = CUShort(value And &HFFFF)
    End Sub

    Public Sub SetAnalogDiscreteState(sensor As Sensor, tripped As Boolean)
        discreteInputs(5 + sensor) = tripped
    End Sub

    Public Sub SetSasquatchVelocity(velocity As Integer)
        inputRegisters(6) = CUShort(velocity And &HFFFF)
    End Sub

    Public Sub SetSasquatchVelocityCode(code As Integer)
        inputRegisters(7) = CUShort(code And &HFFFF)
    End Sub

    Public Sub SetProductModel(productModel As Model)
        inputRegisters(8) = productModel
    End Sub

    Public Sub SetProductFeature(productFeature As Feature, enabled As Boolean)
        features(productFeature) = enabled
    End Sub

    Public Sub ToggleSwitchVal(inputSwitch As Switch)
        discreteInputs(inputSwitch) = Not discreteInputs(inputSwitch)
    End Sub

    Public Function GetInputPowerStatus(inputSwitch As Switch) As Boolean
        Return discreteInputs(inputSwitch)
    End Function

    Public Function GetValveStatus(outputValve As Valve) As Boolean
        Return coils(outputValve)
    End Function

    Public Function GetOutputStatus(output As DigitalOut) As Boolean
        Return coils(3 + output)
    End Function

    Public Sub KeyPress(pressed As Key)
        Select Case pressed
            Case Key.Zero To Key.Nine
                If entry.Length < 9 Then entry &= CInt(pressed).ToString()
                lastKey = Nothing
            Case Key.Delete
                If entry.Length > 0 Then entry = entry.Substring(0, entry.Length - 1)
                lastKey = Nothing
            Case Key.Cancel
                entry = ""
                lastKey = Nothing
            Case Key.Open
                coils(Valve.A) = True
            Case Key.Close
                coils(Valve.A) = False
            Case Else
                lastKey = pressed
        End Select
    End Sub

    Public Sub KeyRelease(released As Key)
    End Sub

    Public Sub AdvanceTicks(ticks As Integer)
        advancedTicks += ticks
    End Sub

    Public Function GetDisplay() As String
        Dim seconds As Long = (clock.ElapsedMilliseconds * TicksPerSecond \ 1000 + advancedTicks) \ TicksPerSecond
        Dim time As String = String.Format("{0:00}:{1:00}:{2:00}", seconds \ 3600, seconds \ 60 Mod 60, seconds Mod 60)
        Dim name As String = CType(inputRegisters(8), Model).ToString()
        Dim line1 As String = name.Substring(0, Math.Min(name.Length, 7)).PadRight(8) & time
        Dim line2 As String = If(lastKey.HasValue, lastKey.Value.ToString(), "Entry:" & entry)
        Return line1 & line2.PadRight(16)
    End Function

    Public Function GetDisplayUnderline() As String
        Dim underline() As Char = Space(32).ToCharArray()
        underline(16 + "Entry:".Length + entry.Length) = "_"c
        Return New String(underline)
    End Function

    Public Function GetDisplayUnits() As Boolean
        Return flash(0) <> 0
    End Function

    Public Function GetDeviceRange(sensor As Sensor) As Integer
        Return flash(sensor - Sensor.Line_Pressure + 1)
    End Function

    Public Function GetSasquatchMaxVelocity() As Integer
        Return flash(5)
    End Function

    Public Sub SetFlashMemory(stream As Stream)
        For word = 0 To flash.Length - 1
            Dim high As Integer = stream.ReadByte()
            Dim low As Integer = stream.ReadByte()
            If low < 0 Then Exit For
            flash(word) = CUShort(high << 8 Or low)
        Next
    End Sub

    Public Sub GetFlashMemory(stream As Stream)
        For Each word In flash
            stream.WriteByte(CByte(word >> 8))
            stream.WriteByte(CByte(word And &HFF))
        Next
    End Sub

    Public Sub Restart(resetFlash As Boolean, coldStart As Boolean)
        If resetFlash Then flash = CType(DefaultFlash.Clone(), UShort())
        clock.Restart()
        advancedTicks = 0
        entry = ""
        lastKey = Nothing
        Array.Clear(coils, 0, coils.Length)
    End Sub

    ''' <summary>
    ''' Takes a Modbus RTU frame (unit id, function code, data, CRC) and returns the reply frame.
    ''' The request's CRC is not checked, and any bytes after the frame are ignored.
    ''' </summary>
    Public Function ModbusCmd(frame() As Byte) As Byte()
        Dim functionCode As Byte = frame(1)
        Dim address As Integer = CInt(frame(2)) << 8 Or frame(3)
        Dim count As Integer = CInt(frame(4)) << 8 Or frame(5)
        Dim data As New List(Of Byte)
        Select Case functionCode
            Case 1, 2
                Dim bits() As Boolean = If(functionCode = 1, coils, discreteInputs)
                If address + count > bits.Length Then Return Reply(frame(0), functionCode Or &H80, {2})
                data.Add(CByte((count + 7) \ 8))
                For i = 0 To count - 1
                    If i Mod 8 = 0 Then data.Add(0)
                    If bits(address + i) Then data(data.Count - 1) = data(data.Count - 1) Or CByte(1 << (i Mod 8))
                Next
            Case 3, 4
                Dim words() As UShort = If(functionCode = 3, flash, inputRegisters)
                If address + count > words.Length Then Return Reply(frame(0), functionCode Or &H80, {2})
                data.Add(CByte(count * 2))
                For i = 0 To count - 1
                    data.Add(CByte(words(address + i) >> 8))
                    data.Add(CByte(words(address + i) And &HFF))
                Next
            Case 5, 6
                If address >= If(functionCode = 5, coils.Length, flash.Length) Then Return Reply(frame(0), functionCode Or &H80, {2})
                If functionCode = 5 Then coils(address) = (count = &HFF00) Else flash(address) = CUShort(count)
                data.AddRange({frame(2), frame(3), frame(4), frame(5)})
            Case 15, 16
                If address + count > If(functionCode = 15, coils.Length, flash.Length) Then Return Reply(frame(0), functionCode Or &H80, {2})
                For i = 0 To count - 1
                    If functionCode = 15 Then
                        coils(address + i) = (frame(7 + i \ 8) >> (i Mod 8) And 1) = 1
                    Else
                        flash(address + i) = CUShort(CInt(frame(7 + i * 2)) << 8 Or frame(8 + i * 2))
                    End If
                Next
                data.AddRange({frame(2), frame(3), frame(4), frame(5)})
            Case Else
                Return Reply(frame(0), functionCode Or &H80, {1})
        End Select
        Return Reply(frame(0), functionCode, data.ToArray())
    End Function

    Private Shared Function Reply(unit As Byte, functionCode As Byte, data() As Byte) As Byte()
        Dim frame As New List(Of Byte) From {unit, functionCode}
        frame.AddRange(data)
        Dim crc As Integer = &HFFFF
        For Each b In frame
            crc = crc Xor b
            For bit = 1 To 8
                crc = If((crc And 1) = 1, (crc >> 1) Xor &HA001, crc >> 1)
            Next
        Next
        frame.Add(CByte(crc And &HFF))
        frame.Add(CByte(crc >> 8))
        Return frame.ToArray()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        clock.Stop()
    End Sub
End Class
