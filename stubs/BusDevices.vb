' Stand-in for the devices on the bus behind the serial port stand-in (stubs/SerialPort.vb): an
' I/O device at 2, a multi I/O device at 3, a temperature sensor at 4, a PAN camera control at 5,
' and one I/O device with no address yet. Each answers the requests of its kind from its own state,
' in the program's 11-byte frames; broadcasts are not answered, but for the new address (60).
Imports System.Collections.Generic

Public Class BusDevices
    Public Const IO As Byte = 73, MultiIO As Byte = 77, Temperature As Byte = 84, Camera As Byte = 80

    Public Class Device
        Public Address As Byte
        Public Kind As Byte
        Public Outputs, Inputs, RegisterH, RegisterL, PulseOutputs, PulseDelay As Byte
        ''' <summary>The ADC's sensor (10 bits) and the temperature sensor's value, in degrees.</summary>
        Public AdcSensor As Integer = 564
        Public TemperatureSensor As Double = 21.5
        Public AdcConverted, TemperatureConverted As Boolean
        Public AdcReading, AdcLast As Integer
        Public TemperatureReading, TemperatureLast As Double
        Public Position, CameraFlags As Byte
        Public ReadOnly Memory(255) As Byte
        Public ReadOnly Clock(7) As Byte

        Public Sub New(ByVal address As Byte, ByVal kind As Byte)
            Me.Address = address
            Me.Kind = kind
        End Sub
    End Class

    ''' <summary>Address 0: the device that has no address yet.</summary>
    Public Shared ReadOnly Devices As New List(Of Device) From {
        New Device(2, IO), New Device(3, MultiIO), New Device(4, Temperature), New Device(5, Camera), New Device(0, IO)}

    ''' <summary>The answer frame to a request frame, or Nothing where none comes.</summary>
    Public Shared Function Answer(ByVal frame As Byte()) As Byte()
        SyncLock Devices
            If frame.Length <> 11 OrElse frame(0) <> &H53 Then Return Nothing
            If (frame(1) Xor frame(2) Xor frame(3) Xor frame(4) Xor frame(5)) <> ((frame(6) And &HF) Or (frame(7) And &HF) * 16) Then Return Nothing
            Dim type As Byte = frame(3) \ 4
            Dim d1 As Byte = If(frame(4) = &H30 AndAlso (frame(3) And 1) <> 0, CByte(0), frame(4))
            Dim d2 As Byte = If(frame(5) = &H30 AndAlso (frame(3) And 2) <> 0, CByte(0), frame(5))
            If frame(1) = 255 Then Return Broadcast(type, d1, d2)
            Dim dev As Device = Devices.Find(Function(d) d.Address <> 0 AndAlso d.Address = frame(1))
            If dev Is Nothing Then Return Nothing
            Dim reply As Byte() = Request(dev, type, d1, d2)
            If reply Is Nothing Then Return Nothing
            Return Compose(frame(2), dev.Address, reply(0), reply(1), reply(2))
        End SyncLock
    End Function

    Private Shared Function Broadcast(ByVal type As Byte, ByVal d1 As Byte, ByVal d2 As Byte) As Byte()
        For Each dev As Device In Devices
            Select Case type
                Case 50, 51, 52
                    If dev.Kind = MultiIO AndAlso type <> 52 Then Convert(dev, 13)
                    If dev.Kind = Temperature AndAlso type <> 51 Then Convert(dev, 20)
                Case 59
                    If d1 >= 1 AndAlso d1 <= 7 Then dev.Clock(d1) = d2
            End Select
        Next
        If type = 60 Then
            Dim unaddressed As Device = Devices.Find(Function(d) d.Address = 0)
            If unaddressed Is Nothing Then Return Nothing
            unaddressed.Address = d2
            unaddressed.Kind = IO
            Return Compose(255, 255, 60, 65, 79)
        End If
        Return Nothing
    End Function

    Private Shared Sub Convert(ByVal dev As Device, ByVal type As Byte)
        If type = 13 Then
            dev.AdcReading = dev.AdcSensor
            dev.AdcConverted = True
        Else
            dev.TemperatureReading = dev.TemperatureSensor
            dev.TemperatureConverted = True
        End If
    End Sub

    ''' <summary>Type, data1 and data2 of the answer to a request of the device's kind.</summary>
    Private Shared Function Request(ByVal dev As Device, ByVal type As Byte, ByVal d1 As Byte, ByVal d2 As Byte) As Byte()
        Dim isIO As Boolean = dev.Kind = IO OrElse dev.Kind = MultiIO
        Select Case type
            Case 1
                Return {1, 33, dev.Kind}
            Case 10, 11, 12, 16, 17, 18, 19
                If Not isIO Then Return Nothing
                Select Case type
                    Case 10 : Return {10, dev.Inputs, 0}
                    Case 11 : Return {11, dev.Outputs, 0}
                    Case 12
                        dev.Outputs = d1
                        ' Each output is wired to the input of the same number.
                        dev.RegisterH = dev.RegisterH Or (d1 And Not dev.Inputs)
                        dev.RegisterL = dev.RegisterL Or (dev.Inputs And Not d1)
                        dev.Inputs = d1
                        Return {12, dev.Outputs, 0}
                    Case 16 : Return {16, dev.RegisterL, dev.RegisterH}
                    Case 17
                        If d1 = 82 AndAlso (d2 = AscW("H"c) OrElse d2 = AscW("A"c)) Then dev.RegisterH = 0
                        If d1 = 82 AndAlso (d2 = AscW("L"c) OrElse d2 = AscW("A"c)) Then dev.RegisterL = 0
                        Return {17, d1, d2}
                    Case 18 : Return {18, dev.PulseOutputs, dev.PulseDelay}
                    Case Else
                        dev.PulseOutputs = d1
                        dev.PulseDelay = d2
                        Return {19, d1, d2}
                End Select
            Case 13, 14, 15
                If dev.Kind <> MultiIO Then Return Nothing
                If type = 13 Then Convert(dev, 13)
                If type <> 15 Then
                    If Not dev.AdcConverted Then Return {63, 3, 0}
                    dev.AdcLast = dev.AdcReading
                End If
                Return {type, CByte(dev.AdcLast And &HFF), CByte(dev.AdcLast \ 256)}
            Case 20, 21, 22
                If dev.Kind <> Temperature Then Return Nothing
                If type = 20 Then
                    Convert(dev, 20)
                    Return {20, 83, 0}
                End If
                If type = 21 Then
                    If Not dev.TemperatureConverted Then Return {63, 3, 0}
                    dev.TemperatureLast = dev.TemperatureReading
                End If
                Dim halfDegrees As Integer = CInt(dev.TemperatureLast * 2)
                If halfDegrees >= 0 Then Return {type, CByte(halfDegrees), 0}
                Return {type, CByte(Not -halfDegrees And &HFF), &HFF}
            Case 23, 24, 25, 26
                If dev.Kind <> Camera Then Return Nothing
                Select Case type
                    Case 23
                        dev.Position = d1
                        Return {23, d1, d2}
                    Case 24
                        Dim target As Integer = If(d1 = 1, CInt(dev.Position) + d2, CInt(dev.Position) - d2)
                        If target < 0 OrElse target > 255 Then Return {63, 7, 0}
                        dev.Position = CByte(target)
                        Return {24, d1, d2}
                    Case 25 : Return {25, dev.Position, 0}
                    Case Else
                        Select Case d1
                            Case 1 : Return {26, 1, dev.CameraFlags}
                            Case 2 : dev.CameraFlags = d2
                            Case 10 : dev.Position = dev.Memory(d2)
                            Case 11 : dev.Memory(d2) = dev.Position
                        End Select
                        Return {26, d1, d2}
                End Select
        End Select
        Return Nothing
    End Function

    ''' <summary>A frame as the program builds it: a 0 travels as &amp;H30 with its flag.</summary>
    Private Shared Function Compose(ByVal destination As Byte, ByVal source As Byte, ByVal type As Byte, ByVal d1 As Byte, ByVal d2 As Byte) As Byte()
        Dim typeByte As Byte = CByte(type * 4)
        If d1 = 0 Then d1 = &H30 : typeByte = typeByte Or CByte(1)
        If d2 = 0 Then d2 = &H30 : typeByte = typeByte Or CByte(2)
        Dim checksum As Byte = destination Xor source Xor typeByte Xor d1 Xor d2
        Return {&H53, destination, source, typeByte, d1, d2, CByte((checksum And &HF) Or &H80), CByte((checksum \ 16) Or &H80), 3, 3, 3}
    End Function
End Class
