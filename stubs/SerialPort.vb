' Stand-in for System.IO.Ports.SerialPort, compiled into the program where the build is not on
' Windows: Mono's port cannot serve the program (ReceivedBytesThreshold is not implemented, and
' Open fails on a pseudo-terminal). The frames written to it go to the devices of BusDevices,
' and their answers come back as received bytes, with DataReceived raised from another thread.
Imports System.Collections.Generic
Imports System.Threading

Namespace Global.System.IO.Ports

    Public Class SerialPort
        Public Property PortName As String = "COM1"
        Public Property BaudRate As Integer = 9600
        Public Property Parity As Parity = Parity.None
        Public Property DataBits As Integer = 8
        Public Property StopBits As StopBits = StopBits.One
        Public Property ReceivedBytesThreshold As Integer = 1
        ''' <summary>Drives the RS-485 line: a frame written while it is off never reaches the bus.</summary>
        Public Property RtsEnable As Boolean

        Public Event DataReceived As SerialDataReceivedEventHandler

        Private opened As Boolean
        Private ReadOnly received As New List(Of Byte)
        Private ReadOnly raising As New Object

        Public ReadOnly Property IsOpen As Boolean
            Get
                Return opened
            End Get
        End Property

        Public Sub Open()
            If opened Then Throw New InvalidOperationException("The port is already open.")
            If String.IsNullOrEmpty(PortName) Then Throw New ArgumentException("No port name.")
            opened = True
        End Sub

        ''' <summary>
        ''' Like the real port, Close waits until a DataReceived handler that runs has returned. Where
        ''' it has not returned in 5 s (the real port waits for ever), the port stays open and Close throws.
        ''' </summary>
        Public Sub Close()
            If Not Monitor.TryEnter(raising, 5000) Then Throw New IO.IOException("The DataReceived handler did not return.")
            Try
                opened = False
                SyncLock received
                    received.Clear()
                End SyncLock
            Finally
                Monitor.Exit(raising)
            End Try
        End Sub

        Public Sub Write(ByVal buffer As Byte(), ByVal offset As Integer, ByVal count As Integer)
            CheckOpen()
            If Not RtsEnable Then Return
            Dim frame(count - 1) As Byte
            Array.Copy(buffer, offset, frame, 0, count)
            Dim answer As Byte() = Global.mbus_controller.BusDevices.Answer(frame)
            If answer IsNot Nothing Then ThreadPool.QueueUserWorkItem(Sub(state) Receive(answer))
        End Sub

        ''' <summary>An answer arrives on the line a few milliseconds after the request.</summary>
        Private Sub Receive(ByVal answer As Byte())
            Thread.Sleep(2)
            Dim ready As Boolean
            SyncLock raising
                SyncLock received
                    If Not opened Then Return
                    received.AddRange(answer)
                    ready = received.Count >= ReceivedBytesThreshold
                End SyncLock
                ' The event args of the real port have no public constructor; the program never reads them.
                If ready Then RaiseEvent DataReceived(Me, Nothing)
            End SyncLock
        End Sub

        Public Function Read(ByVal buffer As Byte(), ByVal offset As Integer, ByVal count As Integer) As Integer
            CheckOpen()
            SyncLock received
                Dim n As Integer = Math.Min(count, received.Count)
                received.CopyTo(0, buffer, offset, n)
                received.RemoveRange(0, n)
                Return n
            End SyncLock
        End Function

        Public Sub DiscardInBuffer()
            CheckOpen()
            SyncLock received
                received.Clear()
            End SyncLock
        End Sub

        ''' <summary>Nothing waits to be sent: a written frame goes on the bus at once.</summary>
        Public Sub DiscardOutBuffer()
            CheckOpen()
        End Sub

        Private Sub CheckOpen()
            If Not opened Then Throw New InvalidOperationException("The port is closed.")
        End Sub
    End Class

End Namespace
