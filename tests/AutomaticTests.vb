Imports System.Net
Imports System.Net.Sockets
Imports System.Text

''' <summary>Automatic mode: a TCP client of the test drives the bus through the program.</summary>
<TestFixture, Order(4)>
Public Class AutomaticTests
    ''' <summary>
    ''' The one connection shared by the ordered tests below; ConnectClient replaces it, as it must
    ''' after the program drops the connection in the password test.
    ''' </summary>
    Private Shared client As TcpClient

    Private Shared Sub ConnectClient()
        client = New TcpClient()
        client.Connect(IPAddress.Loopback, CInt(Program.Settings.TCP_Port))
        WaitFor(Function() Main.txtAutoStatus.Text = "Applicazione connessa.", "the connection")
    End Sub

    ''' <summary>Sends a command and returns the program's reply, or Nothing when it closed the connection.</summary>
    Private Shared Function Ask(ByVal command As String) As String
        Dim data As Byte() = Encoding.UTF8.GetBytes(command)
        client.GetStream().Write(data, 0, data.Length)
        ' Poll for reading is also true once the program has closed the connection, so the wait
        ' ends in that case too, and the Read below then returns 0.
        WaitFor(Function() client.Available > 0 OrElse client.Client.Poll(0, SelectMode.SelectRead), "the reply to " & command)
        Dim buffer(1023) As Byte
        Dim n As Integer = client.GetStream().Read(buffer, 0, buffer.Length)
        ' Read returns 0 only when the other side has closed the connection.
        If n = 0 Then Return Nothing
        Return Encoding.UTF8.GetString(buffer, 0, n)
    End Function

    <OneTimeSetUp>
    Public Sub FreePort()
        ' Port 0 lets the system pick a free loopback port; the listener is stopped again so that
        ' the program can bind the same number when Automatica is chosen.
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Program.Settings.TCP_Port = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
    End Sub

    <Test, Order(1)>
    Public Sub Automatico_listens_and_answers_the_handshake()
        Main.AutomaticaToolStripMenuItem.PerformClick()
        Assert.AreEqual("In ascolto su porta TCP...", Main.txtAutoStatus.Text)
        ConnectClient()
        Assert.AreEqual("SRV_CON_OK", Ask("CLI_CON_OK"))
    End Sub

    <Test, Order(2)>
    Public Sub Commands_go_through_the_bus()
        ' 73 is the kind byte of an I/O device in BusDevices, which the stub returns to a type 1
        ' request.
        Assert.AreEqual("PRESENCE_ 2_ 73_OK", Ask("PRESENCE_2"))
        Assert.AreEqual("OUTDW_ 2_ 9_OK", Ask("OUTDW_2_9"))
        Assert.AreEqual("OUTDR_ 2_ 9_READOK", Ask("OUTDR_2"))
    End Sub

    <Test, Order(3)>
    Public Sub On_and_Off_read_modify_write_the_outputs()
        Ask("OUTDW_2_5")
        ' The outputs hold 5 (bits 0 and 2), and ON sets the given bits: 5 Or 2 = 7.
        Assert.AreEqual("OUTDW_ 2_ 7_OK", Ask("ON_2_2"))
        Ask("OUTDW_2_5")
        ' OFF keeps only the bits of its mask: 5 And 254 = 4, and the read below shows that the
        ' device holds 4.
        Assert.AreEqual("OUTDW_ 2_ 4_OK", Ask("OFF_2_254"))
        Assert.AreEqual("OUTDR_ 2_ 4_READOK", Ask("OUTDR_2"))
    End Sub

    <Test, Order(4)>
    Public Sub Unknown_commands_and_absent_devices_are_answered_with_errors()
        Assert.AreEqual("COMMAND_ERROR", Ask("JUMP_2"))
        ' No device in BusDevices has address 9, so the stub gives no answer.
        Assert.AreEqual("NO_DEVICE_ANSWER_ 9", Ask("PRESENCE_9"))
    End Sub

    <Test, Order(5)>
    Public Sub A_wrong_password_drops_the_connection()
        Program.Settings.pswMB = "segreto"
        Try
            ' With a password set, each command carries it before a #, and the password alone is
            ' no command.
            Assert.AreEqual("PRESENCE_ 3_ 77_OK", Ask("segreto#PRESENCE_3"))
            Assert.AreEqual("COMMAND_ERROR", Ask("segreto"))
            Assert.IsNull(Ask("sbagliata#PRESENCE_3"))
            Assert.AreEqual("Autenticazione fallita!", Main.lblStatus.Text)
            Assert.AreEqual("In ascolto su porta TCP...", Main.txtAutoStatus.Text)
        Finally
            ' It is cleared in Finally so that the later tests run without a password even when an
            ' assertion fails.
            Program.Settings.pswMB = ""
        End Try
        ' The program dropped the connection and listens again, so a new client must connect.
        ConnectClient()
        Assert.AreEqual("PRESENCE_ 4_ 84_OK", Ask("PRESENCE_4"))
    End Sub

    <Test, Order(6)>
    Public Sub Manuale_closes_the_port()
        Main.ManualeToolStripMenuItem.PerformClick()
        Assert.AreEqual("Porta TCP chiusa.", Main.txtAutoStatus.Text)
        ' The connection is refused once the program stops listening, so ConnectClient throws
        ' before its wait.
        Assert.Throws(Of SocketException)(Sub() ConnectClient())
    End Sub
End Class
