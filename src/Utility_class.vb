' Builds and parses the 11-byte bus packets exchanged with slave devices, and turns text commands
' arriving over the network into those packets. code_packet_to_send is the single route to the
' port: decode_net_data and Send_TimeAndDate_in_broadcast both feed it. It refuses to send while
' MainForm's timeout_data or Delay_ReRequest timer is running, and answers the network client
' instead. decode_packet checks an incoming frame's XOR checksum before handing its fields back
' through ByRef parameters. Status text, the event log and network replies all report the same
' outcome, and the Shared byte fields are scratch values rewritten on each encode or decode.
Imports System.IO

Public Class Utility_class

    ''' <summary>
    ''' Scratch values shared by every caller; decode_packet and code_packet_to_send overwrite them
    ''' on each call, so they hold only the most recent frame.
    ''' </summary>
    Public Shared chk_low, chk_hi, checksum, calculated_checksum, flag_zero_byte_1, flag_zero_byte_2, checksum_send, _
    type_to_send, data_to_send_1, data_to_send_2, address_master_send As Byte
    ''' <summary>
    ''' Outgoing frame, eleven bytes (indices 0 to 10): 0x53, slave address, master address, type
    ''' byte, two data bytes, the checksum split into two nibbles each with bit 7 set, then three
    ''' 0x03 bytes.
    ''' </summary>
    Public Shared data_to_send_compose(10) As Byte

    ''' <summary>
    ''' Codes outside the four listed give "Unknown".
    ''' </summary>
    Public Shared Function decode_type_device(ByRef type_device_byte As Byte) As String
        Select Case type_device_byte
            Case 73
                Return "I/O device"
            Case 77
                Return "Multi I/O device"
            Case 80
                Return "PAN camera control"
            Case 84
                Return "Temperature sensor"
            Case Else
                Return "Unknown"
        End Select
    End Function

    ''' <summary>
    ''' Results come back through the ByRef parameters, which are written only when the start byte
    ''' is 83 and the checksum matches. Otherwise only correct_data changes (to False), and the
    ''' other outputs keep the caller's values. array_in needs at least eight elements.
    ''' </summary>
    Public Shared Sub decode_packet(ByVal array_in() As Byte, ByRef correct_data As Boolean, ByRef address_ric As Byte, ByRef address_slave As Byte, ByRef type_ric As Byte, ByRef data1_ric As Byte, ByRef data2_ric As Byte)
        correct_data = False ' Ipotizzo un valore non corretto!
        ' Decodifico array_in e trovo i dati di interesse
        If array_in(0) = 83 Then
            ' OK Start Byte!
            chk_low = (array_in(6) And &HF)
            chk_hi = (array_in(7) And &HF)
            checksum = (chk_hi * &H10) Or chk_low
            ' Bits 0 and 1 of the type byte mark that data byte 1 or 2 was really zero and was
            ' sent as 0x30 in its place.
            flag_zero_byte_1 = (array_in(3) And &H1)
            flag_zero_byte_2 = (array_in(3) And &H2) \ &H2
            ' Adesso calcolo chksum per confronto!
            calculated_checksum = array_in(1) Xor array_in(2) Xor array_in(3) Xor array_in(4) Xor array_in(5)
            If calculated_checksum = checksum Then
                correct_data = True
                address_ric = array_in(1)
                address_slave = array_in(2)
                ' Drops the two flag bits and keeps the six-bit type, e.g. 0x1B (type 6, both
                ' flags set) gives 6.
                type_ric = (array_in(3) And &HFC) \ &H4
                ' A 0x30 byte is read as zero only when its flag is set; without the flag, 0x30 is
                ' an ordinary value.
                If array_in(4) = &H30 And flag_zero_byte_1 = 1 Then
                    data1_ric = 0
                Else
                    data1_ric = array_in(4)
                End If
                If array_in(5) = &H30 And flag_zero_byte_2 = 1 Then
                    data2_ric = 0
                Else
                    data2_ric = array_in(5)
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Address 255 broadcasts; any lower address goes to one slave and arms the reply timeout.
    ''' type_s must be 0 to 63 because it is shifted into the upper six bits of the type byte, and a
    ''' zero data byte is never put on the wire as zero.
    ''' </summary>
    Public Shared Sub code_packet_to_send(ByVal address_slave_send As Byte, ByVal type_s As Byte, ByVal data1_s As Byte, ByVal data2_s As Byte)

        ' While either timer runs, a previous request is still pending, so nothing is built or
        ' sent and the caller is told WAIT_OPERATION.
        If Not MainForm.timeout_data.Enabled And Not MainForm.Delay_ReRequest.Enabled Then ' Timer non attivo
            If MainForm.tcp_net_connected Then
                MainForm.Active_address = address_slave_send
            End If

            ' Valuto se invio a tutti o meno!
            If address_slave_send < 255 Then
                ' Invio con destinatario specifico! Prendo l'indirizzo da impostazioni
                ' programma! Al momento sempre uguale!
                address_master_send = My.Settings.Addr_master_imp

                ' Se non è in attesa riconoscimento device, armo il timer, anche se già nel loop!!!
                If Not MainForm.SearchDevice Then
                    ' Type 63 leaves the stored data_timeout_type as it was; any other type
                    ' replaces it.
                    If type_s <> 63 Then MainForm.data_timeout_type = type_s
                    MainForm.timeout_data.Enabled = True
                    MainForm.lblStatus.Text = "Invio comando al dispositivo..."
                End If


            Else
                ' Broadcast! 
                address_master_send = &HFF
            End If
            ' Multiplying by 4 leaves bits 0 and 1 free for the zero flags set just below.
            type_to_send = type_s * 4
            ' Test per stato di ritorno in caso di necessità!
            If data1_s = 0 Then
                data_to_send_1 = 48
                type_to_send = type_to_send Or 1
            Else
                data_to_send_1 = data1_s
            End If
            If data2_s = 0 Then
                data_to_send_2 = 48
                type_to_send = type_to_send Or 2
            Else
                data_to_send_2 = data2_s
            End If
            ' Continuing that example with slave 5 and master 1: 5 Xor 1 Xor 6 Xor 0x3F Xor 0x30 =
            ' 0x0D, so bytes 6 and 7 become 0x8D and 0x80.
            checksum_send = address_slave_send Xor address_master_send Xor type_to_send Xor data_to_send_1 Xor data_to_send_2

            data_to_send_compose(0) = &H53
            data_to_send_compose(1) = address_slave_send
            data_to_send_compose(2) = address_master_send
            data_to_send_compose(3) = type_to_send
            data_to_send_compose(4) = data_to_send_1
            data_to_send_compose(5) = data_to_send_2
            ' And binds tighter than Or, so this is the low nibble with bit 7 set; byte 7 carries
            ' the high nibble the same way.
            data_to_send_compose(6) = checksum_send And &HF Or &H80
            data_to_send_compose(7) = (checksum_send \ &H10) Or &H80
            data_to_send_compose(8) = &H3
            data_to_send_compose(9) = &H3
            data_to_send_compose(10) = &H3

            ' Adesso invio! E comunque connessione attiva!
            If MainForm.correct_activation Then
                ' When the port is busy or not activated, the timeout armed above is switched off
                ' again, so the guard at the top does not block later calls.
                If Not MainForm.sending Then
                    MainForm.send_data(data_to_send_compose)
                Else
                    ' Se la seriale è occupata, timeout! notifico e lascio al prossimo giro!
                    MainForm.timeout_data.Enabled = False
                    MainForm.lblStatus.Text = "Impossibile eseguire l'operazione. Porta COM occupata!"
                    write_eventlog(MainForm.lblStatus.Text)
                    If MainForm.tcp_net_connected Then MainForm.send_net_data("NO_FREE_COM")
                End If
            Else
                MainForm.timeout_data.Enabled = False
                MainForm.lblStatus.Text = "Impossibile eseguire l'operazione. Porta COM chiusa!"
                write_eventlog(MainForm.lblStatus.Text)
                If MainForm.tcp_net_connected Then MainForm.send_net_data("NO_OPEN_COM")
                ' Only the not-activated branch closes the communication port; the busy branch
                ' leaves it open.
                MainForm.CloseComm()
            End If
        Else
            MainForm.lblStatus.Text = "ATTENZIONE! un'altra operazione è in attesa di completamento!"
            If MainForm.tcp_net_connected Then MainForm.send_net_data("WAIT_OPERATION")
            write_eventlog(MainForm.lblStatus.Text)
        End If
    End Sub

    ''' <summary>
    ''' Tdata_temp_value is ByRef, so when the sign byte is 0xFF the caller's variable is left
    ''' inverted after the call.
    ''' </summary>
    Public Shared Function decode_temp_from_18S20(ByRef Tdata_sign As Byte, ByRef Tdata_temp_value As Byte) As String
        Dim Temp_decoded As String = ""
        ' A sign byte of 0xFF marks a negative reading; the bits are inverted to get the
        ' magnitude, e.g. 0xF5 becomes 0x0A.
        If Tdata_sign = &HFF Then Tdata_temp_value = Not (Tdata_temp_value) And &HFF
        ' A value that is zero after inversion gets no minus sign.
        If Tdata_temp_value Then
            If Tdata_sign = &HFF Then
                Temp_decoded = "-"
            End If
        End If
        ' Each count is half a degree: 0x0A gives "-5", and a positive 51 gives "25.5", with the
        ' decimal separator of the current culture.
        Temp_decoded = Temp_decoded & Tdata_temp_value * 0.5
        Return Temp_decoded
    End Function

    ''' <summary>
    ''' Matches on the Name property of each form in Application.OpenForms, not on its caption.
    ''' </summary>
    Public Shared Function test_open_form(ByRef form_name As String) As Boolean ' Verifica se una form è aperta
        Dim i As System.Windows.Forms.Form

        For Each i In Application.OpenForms
            If i.Name = form_name Then Return True
        Next i
        Return False

    End Function

    ' MODULO PER SCRITTURA LOG!
    Public Shared Sub write_eventlog(ByVal event_description As String)
        ' Writes only when the Write_log_imp setting is on. The first write to a missing file
        ' creates it with a header block, and each call then appends one line stamped with today's
        ' date and the time of day.
        Dim log As StreamWriter

        Try
            If My.Settings.Write_log_imp Then

                Dim logfile As String = MainForm.log_file
                If Not File.Exists(logfile) Then
                    ' If file not exist, create new!
                    log = File.CreateText(logfile)
                    log.WriteLine("LOG ATTIVITA' BUS")
                    log.WriteLine("----------------------------------------------------------")
                    log.WriteLine("Log creato il " & Date.Today & " alle ore " & TimeOfDay)
                    log.WriteLine("----------------------------------------------------------")
                    log.WriteLine("DATA e ORA            EVENTO")
                    log.WriteLine(vbLf & vbCr)
                    ' Closing file.
                    log.Flush()
                    log.Close()
                End If

                ' Open the file to write into
                log = File.AppendText(logfile)

                log.WriteLine(Date.Today & " " & TimeOfDay & "   " & event_description)

                log.Close()
            End If
        Catch
            ' Any failure while creating or appending ends in this message box instead of
            ' propagating to the caller.
            MsgBox("Errore salvataggio log.", MsgBoxStyle.Critical, "Errore!")
        End Try

    End Sub

    Public Shared Sub Mainform_show(ByRef view As Boolean)
        ' ShowInTaskbar recreates the window under Mono, which shows it again unless it is set first.
        MainForm.ShowInTaskbar = view
        MainForm.Visible = view
        ' Hiding and showing both disable the controls and reset Active_address to 0.
        MainForm.Disable_all()
        MainForm.Active_address = 0
        If view Then
            MainForm.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Commands are underscore-separated: a keyword, the slave address, then up to two data values,
    ''' e.g. "OUTPW_5_12_34" becomes code_packet_to_send(5, &amp;H13, 12, 34). A missing field, or a
    ''' number that does not fit in a byte, raises an exception that the Catch answers with
    ''' COMMAND_ERROR.
    ''' </summary>
    Public Shared Sub decode_net_data(ByRef data_received_from_net As String)
        Dim str_to_submit() As String
        ' Invio conferma ricezione comando!
        Try
            ' The connection handshake is answered even while a request is pending.
            If data_received_from_net = "CLI_CON_OK" Then
                MainForm.send_net_data("SRV_CON_OK")
            ElseIf Not MainForm.timeout_data.Enabled And Not MainForm.Delay_ReRequest.Enabled Then
                ' Val yields 0 for text that does not start with a number, so a non-numeric
                ' address becomes 0 rather than an error.
                str_to_submit = data_received_from_net.Split("_"c)
                Select Case str_to_submit(0) ' Differenziazione casi
                    Case "PRESENCE"
                        code_packet_to_send(Val(str_to_submit(1)), &H1, &H3F, 0)
                    Case "OUTDR"
                        MainForm.mask_mode = 0
                        code_packet_to_send(Val(str_to_submit(1)), &HB, &H3F, 0)
                    Case "OUTDW"
                        code_packet_to_send(Val(str_to_submit(1)), &HC, Val(str_to_submit(2)), 0)
                    Case "OUTPR"
                        code_packet_to_send(Val(str_to_submit(1)), &H12, &H3F, 0)
                    Case "OUTPW"
                        code_packet_to_send(Val(str_to_submit(1)), &H13, Val(str_to_submit(2)), Val(str_to_submit(3)))
                    Case "INDR"
                        code_packet_to_send(Val(str_to_submit(1)), &HA, &H3F, 0)
                    Case "INHLR"
                        code_packet_to_send(Val(str_to_submit(1)), &H10, &H3F, 0)
                    Case "RESETH"
                        code_packet_to_send(Val(str_to_submit(1)), &H11, &H52, &H48)
                    Case "RESETL"
                        code_packet_to_send(Val(str_to_submit(1)), &H11, &H52, &H4C)
                    Case "RESETHL"
                        code_packet_to_send(Val(str_to_submit(1)), &H11, &H52, &H41)
                    Case "TEMPSC"
                        code_packet_to_send(Val(str_to_submit(1)), &H14, &H3F, 0)
                    Case "TEMPR"
                        code_packet_to_send(Val(str_to_submit(1)), &H16, &H3F, 0)
                    Case "TEMPRC"
                        code_packet_to_send(Val(str_to_submit(1)), &H15, &H3F, 0)
                    Case "ADCSC"
                        code_packet_to_send(Val(str_to_submit(1)), &HD, &H3F, 0)
                    Case "ADCR"
                        code_packet_to_send(Val(str_to_submit(1)), &HF, &H3F, 0)
                    Case "ADCRC"
                        code_packet_to_send(Val(str_to_submit(1)), &HE, &H3F, 0)
                    Case "ABSPOSCAMERA"
                        code_packet_to_send(Val(str_to_submit(1)), 23, Val(str_to_submit(2)), Val(str_to_submit(3)))
                    Case "INCPOSCAMERA"
                        code_packet_to_send(Val(str_to_submit(1)), 24, Val(str_to_submit(2)), Val(str_to_submit(3)))
                    Case "RDPOSCAMERA"
                        code_packet_to_send(Val(str_to_submit(1)), 25, 63, 0)
                    Case "RDIMPCAMERA"
                        code_packet_to_send(Val(str_to_submit(1)), 26, 1, 63)
                    Case "WRIMPCAMERA"
                        code_packet_to_send(Val(str_to_submit(1)), 26, 2, Val(str_to_submit(2)))
                    Case "RSTMEMPOSCAMERA"
                        code_packet_to_send(Val(str_to_submit(1)), 26, 10, Val(str_to_submit(2)))
                    Case "ADDMEMPOSCAMERA"
                        code_packet_to_send(Val(str_to_submit(1)), 26, 11, Val(str_to_submit(2)))
                    Case "ADCALL"
                        ' The three broadcast commands reply with their _OK text right after the
                        ' call, whatever code_packet_to_send reported.
                        code_packet_to_send(&HFF, 51, 63, 0)
                        MainForm.send_net_data("ADCALL_OK")
                    Case "TEMPALL"
                        code_packet_to_send(&HFF, 52, 63, 0)
                        MainForm.send_net_data("TEMPALL_OK")
                    Case "ALLCONV"
                        code_packet_to_send(&HFF, 50, 63, 0)
                        MainForm.send_net_data("ALLCONV_OK")
                    Case "ON"
                        ' ON and OFF send the same request as OUTDR (type &HB); only mask_mode (1,
                        ' 2, or 0 for OUTDR) and the stored mask tell them apart.
                        MainForm.mask = str_to_submit(2)
                        MainForm.mask_mode = 1
                        code_packet_to_send(Val(str_to_submit(1)), &HB, &H3F, 0)
                    Case "OFF"
                        MainForm.mask = str_to_submit(2)
                        MainForm.mask_mode = 2
                        code_packet_to_send(Val(str_to_submit(1)), &HB, &H3F, 0)
                    Case Else
                        MainForm.send_net_data("COMMAND_ERROR")
                End Select
            Else
                MainForm.send_net_data("WAIT_OPERATION")
            End If
        Catch
            MainForm.send_net_data("COMMAND_ERROR")
        End Try
    End Sub

    ''' <summary>
    ''' Sends the clock as seven broadcast packets of type 59, with data byte 1 holding the field
    ''' index 1 to 7 and data byte 2 its value. Broadcasts do not arm timeout_data, so these calls
    ''' do not hold one another back through that timer's guard.
    ''' </summary>
    Public Shared Sub Send_TimeAndDate_in_broadcast()

        code_packet_to_send(255, 59, 1, Val(Date.Now.Second()))
        code_packet_to_send(255, 59, 2, Val(Date.Now.Minute))
        code_packet_to_send(255, 59, 3, Val(Date.Now.Hour))
        ' The day of week (0 to 6) sits in the top three bits and the day of month (1 to 31) in
        ' the low five, e.g. weekday 3 on the 15th gives 96 Or 15 = 111.
        code_packet_to_send(255, 59, 4, Val(Date.Now.DayOfWeek) * 32 Or Val(Date.Now.Day))
        code_packet_to_send(255, 59, 5, Val(Date.Now.Month))
        code_packet_to_send(255, 59, 6, Val(Date.Now.Year And &HFF))
        ' Bits 8 to 13 of the year fill the low six bits, and the Calc_AnnoBisestile result fills
        ' bits 6 and 7. For a year of 0x0ABD, one past a leap year, packet 6 carries 0xBD and
        ' packet 7 carries 0x0A Or 0x40 = 0x4A.
        code_packet_to_send(255, 59, 7, Val(Date.Now.Year And &H3F00) / &H100 Or Val(Utility_class.Calc_AnnoBisestile(Date.Now.Year)) * &H40)

    End Sub

    ''' <summary>
    ''' Returns how many years have passed since the last leap year, 0 to 3, by looking ahead for
    ''' the next one.
    ''' </summary>
    Public Shared Function Calc_AnnoBisestile(ByRef year As Integer) As Byte
        Dim gap As Integer
        Dim a As Byte

        ' a = 4 - gap, where gap is the distance to the next leap year, and And 3 turns a leap
        ' year itself (a = 4) into 0. For example, a year one after a leap year finds the next one
        ' at gap 3, giving 1.
        For gap = 0 To 3
            a = 4 - gap
            If System.DateTime.IsLeapYear(year + gap) Then Exit For
        Next
        Return a And 3
    End Function

End Class
