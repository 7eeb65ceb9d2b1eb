' Handles the form's startup and its serial link to the devices. Load applies the settings, opens
' the COM port and TCP listener if configured, restores the saved device list and may open the
' search window. The port's DataReceived runs on a worker thread, so each packet is handed to
' riceve_procedure on the UI thread. riceve_procedure decodes the packet into shared fields and
' acts only on replies meant for this master from the slave being polled. OpenComm, CloseComm and
' Disable_all share correct_activation, the two timers and the menu states; a failed open calls
' both of the others.
Imports System.IO
Imports System.IO.Ports


Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Public WithEvents grpTemp As System.Windows.Forms.GroupBox

    Public Shared log_file As String = Application.UserAppDataPath & "\ActivityLog.txt"
    ''' <summary>
    ''' Holds one device entry per line; it is read back at load only when SaveDeviceList is set.
    ''' </summary>
    Public Shared listDevice_file As String = Application.UserAppDataPath & "\DeviceList.txt"

    ''' <summary>
    ''' Bounds of 11 give 12 elements (0 to 11); each receive clears and fills only indices 0 to 10.
    ''' </summary>
    Public Shared ricbuffer(11) As Byte
    ''' <summary>
    ''' Set back to True on every valid decoded packet, not only on replies from the polled device.
    ''' </summary>
    Public Shared is_first_request_without_answer As Boolean = True
    Private loaded As Boolean

    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Mono raises Load again whenever ShowInTaskbar recreates the window; the start runs once.
        If loaded Then Return
        loaded = True
        'Assegno la velocità di timeout
        If My.Settings.set_high_priority Then System.Diagnostics.Process.GetCurrentProcess.PriorityClass = Diagnostics.ProcessPriorityClass.RealTime
        timeout_data.Interval = My.Settings.delay_operation
        Delay_ReRequest.Interval = My.Settings.delay_repeat
        ' BeginInvoke queues the click, so the form is minimized only after Load returns and the
        ' message loop runs.
        If My.Settings.auto_minimize Then BeginInvoke(New MethodInvoker(AddressOf MinimizzaToolStripMenuItem.PerformClick))
        'apro il file di log
        write_eventlog("Avviamento programma BeldeRo Controller")

        reset_auto_mode()
        ' Str adds a leading space for positive numbers, so a port of 5000 shows as " 5000".
        lblTCPPort.Text = Str(My.Settings.TCP_Port)

        lstDevice.Items.Clear()
        ' The counter is kept as label text, and each restored line adds one through Val, so "2"
        ' becomes 3.
        lblDisFoundValue.Text = 0

        lblCom.Text = My.Settings.COM_port_imp
        'disabilito tutte le attività
        lblMaster.Text = My.Settings.Addr_master_imp
        ' Runs before any port is opened, so every control group starts disabled; its IsOpen check
        ' skips the buffer calls here.
        Disable_all()
        If My.Settings.AutoOpenCom Then OpenComm()
        If My.Settings.TCP_auto_start Then Enable_tcp_listen()

        ' The list is restored only if the file exists and saving is enabled, and each line
        ' becomes one list item.
        If (File.Exists(listDevice_file) And My.Settings.SaveDeviceList = True) Then
            Dim sr As StreamReader = File.OpenText(listDevice_file)
            While Not sr.EndOfStream
                lstDevice.Items.Add(sr.ReadLine())
                lblDisFoundValue.Text = Val(lblDisFoundValue.Text) + 1
            End While
            sr.Close()

        End If

        If My.Settings.AutoSearch And Not My.Settings.TCP_auto_start Then
            If Not correct_activation Then OpenComm()
            ' Deferred with BeginInvoke so the search window opens after the main form has
            ' finished loading.
            BeginInvoke(New MethodInvoker(AddressOf SearchForm.Show))
        End If

    End Sub

    Public Sub serialPort_DataReceived(ByVal sender As System.Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles serialPort.DataReceived
        ' DataReceived runs on a worker thread, so the packet handling is marshalled to the UI
        ' thread, because riceve_procedure writes to controls and shared state. BeginInvoke does
        ' not wait for it: Close on the UI thread waits for this handler to return.
        MyBase.BeginInvoke(New myDelegate(AddressOf Me.riceve_procedure))
    End Sub

    Sub riceve_procedure()
        ' The port may have been closed since the packet arrived.
        If Not serialPort.IsOpen Then Return
        ' Clears the same 11 bytes the next read fills, so stale bytes from the last packet are
        ' not decoded.
        Array.Clear(ricbuffer, 0, 11)

        ' The event fires once at least 11 bytes are waiting, because OpenComm sets that
        ' threshold.
        serialPort.Read(ricbuffer, 0, 11)
        ' The decoded fields are read from these same shared variables right after the call.
        decode_packet(ricbuffer, correct_packet_data, packet_address, address_slave_test, packet_type, Packet_data1, packet_data2)
        If correct_packet_data Then
            is_first_request_without_answer = True
            correct_packet_count = correct_packet_count + 1
            ' Replies count only when addressed to the configured master and sent by the slave now
            ' polled, and only while the timeout timer runs or a search is active.
            If packet_address = My.Settings.Addr_master_imp And Active_address = address_slave_test And (timeout_data.Enabled Or SearchDevice) Then
                Select Case packet_type
                    Case 1      'ho ricevuto un rispoata ad una richiesta tipo
                        ' A type 1 reply with data1 = 33 reports presence, with the device type
                        ' code in data2. It is routed to normal polling, address programming or
                        ' search, depending on the two flags.
                        If Packet_data1 = 33 Then
                            If ProgramAddress = False And SearchDevice = False Then
                                timeout_presence_ok = True 'ho ricevuto una risposta dal dispositivo, lo segnalo all'autoritorno
                                imp_value_2 = packet_data2
                                'aggiorno la barra di stato con lo stato del dispositivo
                                If tcp_net_connected = False Then
                                    Dim tpd As String
                                    tpd = decode_type_device(packet_data2)
                                    If tpd = "I/O device" Then
                                        TabControl.SelectedTab = TabIO
                                        grpIn.Enabled = True
                                        grpOut.Enabled = True
                                    ElseIf tpd = "Multi I/O device" Then
                                        TabControl.SelectedTab = TabIO
                                        grpAdc.Enabled = True
                                        grpIn.Enabled = True
                                        grpOut.Enabled = True
                                    ElseIf tpd = "Temperature sensor" Then
                                        TabControl.SelectedTab = TabTemp
                                        grpTemp.Enabled = True
                                    ElseIf tpd = "PAN camera control" Then
                                        TabControl.SelectedTab = TabCamera
                                        grpAbsMoveMotor.Enabled = True
                                        grpIncMoveMotor.Enabled = True
                                        grpCameraImp.Enabled = True
                                        grpCameraPosMem.Enabled = True
                                    ElseIf tpd = "Unknown" Then
                                        ' Unknown types are only reported; no group is enabled.
                                        MsgBox("Dispositivo sconosciuto", MsgBoxStyle.Exclamation, "Attenzione!")
                                    End If
                                End If


                            ElseIf ProgramAddress = True And SearchDevice = False Then
                                Adr_setup.device_present = True
                            ElseIf ProgramAddress = False And SearchDevice = True Then
                                SearchForm.deviceispresent = True
                                SearchForm.ric_type_device = packet_data2
                            End If
                        End If
                    Case 10                                'Rinp_b
                        inp_value = Packet_data1
                    Case 11, 12                            'ho ricevuto un rispoata Set pin attivazione uscita logica
                        out_value = Packet_data1
                    Case 13, 14, 15                         ' adc ric
                        ' Little-endian 16-bit value: data1 = 52 and data2 = 2 give 52 Or 512 =
                        ' 564.
                        adc_value = Packet_data1 Or (packet_data2 * 256)
                    Case 16, 17, 18, 19, 20, 23, 24, 25, 26 'impulsi ric: Rimp0_b, Rimp1_b, Rimp2_b, Rimp3_b          
                        imp_value_1 = Packet_data1
                        imp_value_2 = packet_data2
                    Case 21, 22                              'temp ric
                        temp_value = Packet_data1
                        temp_sign = packet_data2
                    Case 63
                        ' An error reply marks the data path with type 63 and keeps its code.
                        data_timeout_type = 63 'Rerr può essere gestito da tutta la parte dati
                        error_code = Packet_data1
                    Case Else                              'si tratta di un pacchetto che è vero, ma non impostato al momento
                End Select
            ElseIf packet_address = 255 And address_slave_test = 255 And packet_type = 60 And Packet_data1 = 65 And packet_data2 = 79 And ProgramAddress = True Then
                Adr_setup.addr_ok = True
            End If
        End If
        ' Any bytes beyond the 11 read are dropped, so the next event starts on fresh data.
        serialPort.DiscardInBuffer()
    End Sub

    Public Sub OpenComm()
        Try
            ' The port is closed first because PortName cannot be changed while the port is open.
            If serialPort.IsOpen Then
                serialPort.Close()
            End If
            With serialPort
                .PortName = My.Settings.COM_port_imp
                ' The baud rate is stored as text; a non-numeric value throws here and takes the
                ' failure path.
                .BaudRate = Convert.ToInt32(My.Settings.Bits_imp)
                .Parity = Parity.None
                .DataBits = 8
                .StopBits = StopBits.One
            End With
            serialPort.ReceivedBytesThreshold = 11
            serialPort.Open()
            ' Broadcast activity is offered only outside automatic mode.
            If auto_mode = False Then
                AttivitàBroadcastToolStripMenuItem.Enabled = True
            End If
            ApriPortaCOMToolStripMenuItem.Enabled = False
            ChiudiPortaCOMToolStripMenuItem.Enabled = True
            correct_activation = True
            lblStatus.Text = "Porta COM aperta correttamente."
        Catch ex As Exception
            ' On failure everything is disabled and CloseComm resets the menus to the closed state
            ' before the error is logged.
            correct_activation = False
            Disable_all()
            CloseComm()
            lblStatus.Text = "Errore apertura porta seriale! Controllare la porta COM selezionata."
            write_eventlog(lblStatus.Text)

        End Try
    End Sub


    Public Sub btnDisconnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CloseComm()
    End Sub

    'chiude la porta seriale su cui è attestato 
    Sub CloseComm()
        Try
            ' Both timers stop before the port closes, so no timed request runs against a closed
            ' port.
            correct_activation = False
            timeout_data.Stop()
            Delay_ReRequest.Stop()
            serialPort.Close()
            lblStatus.Text = "Porta COM chiusa."
            Active_address = Nothing
            ChiudiPortaCOMToolStripMenuItem.Enabled = False
            ApriPortaCOMToolStripMenuItem.Enabled = True
            AttivitàBroadcastToolStripMenuItem.Enabled = False
        Catch ex As Exception
            lblStatus.Text = "Errore chiusura porta seriale."
            write_eventlog(lblStatus.Text)

        End Try
    End Sub

    'disabilito tutto il sistema
    Sub Disable_all()
        timeout_data.Enabled = False
        Delay_ReRequest.Enabled = False
        ' RTS and the buffer discards are done only on an open port, because SerialPort throws on
        ' them when it is closed.
        If (serialPort.IsOpen()) Then
            serialPort.RtsEnable = False
            serialPort.DiscardInBuffer()
            serialPort.DiscardOutBuffer()
        End If
        correct_packet_data = False
        grpIn.Enabled = False
        grpAdc.Enabled = False
        grpTemp.Enabled = False
        grpOut.Enabled = False
        grpAbsMoveMotor.Enabled = False
        grpIncMoveMotor.Enabled = False
        grpCameraImp.Enabled = False
        grpCameraPosMem.Enabled = False
        btnDisconnect.Enabled = False
        ' The OutImp and Registri_HL windows are closed along with the groups.
        OutImp.Close()
        Registri_HL.Close()
        btnDisconnect.Enabled = False
        lblStatus.Text = "Reimpostazione attività"
    End Sub

End Class
