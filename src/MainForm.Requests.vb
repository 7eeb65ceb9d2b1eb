' Runs the request/reply cycle between this form and devices on the serial line, plus the switch
' between manual use and automatic TCP-driven use. Buttons and the device list start a request by
' passing a command code to code_packet_to_send. send_data puts the bytes on the port while RTS is
' raised. The one-shot timeout_data tick then reads the result, keyed by data_timeout_type, and
' either answers the connected TCP peer with a text message or updates this form's controls. If no
' valid reply has arrived, Delay_ReRequest resends last_data_send once before counting the device
' as not answering. is_first_request_without_answer and last_timeout_type carry the retry state
' between these two timers.
Imports System.Threading
Imports System.Net.Sockets


Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes one frame to the serial port and keeps the array in last_data_send so a retry can
    ''' send the very same bytes again. This runs on the calling thread and blocks it for
    ''' rts_on_delay plus rts_off_delay milliseconds in addition to the write itself.
    ''' </summary>
    Public Sub send_data(ByRef datatosend() As Byte)
        Try
            ' sending stays True for the whole write. It goes back to False either at the end of
            ' the method or inside send_error.
            sending = True
            operation_count += 1
            last_data_send = datatosend
            ' Any bytes still queued from an earlier write are dropped, so only this frame goes
            ' out while RTS is raised.
            serialPort.DiscardOutBuffer()
            serialPort.RtsEnable = True
            ' RTS is raised before the write and lowered only after rts_off_delay. This way the
            ' line stays under RTS both before the first byte and after Write returns.
            Thread.Sleep(rts_on_delay)
            serialPort.Write(last_data_send, 0, last_data_send.Length)
            Thread.Sleep(rts_off_delay)
            serialPort.RtsEnable = False
            sending = False
        Catch
            ' On any exception, send_error clears sending and reports the failure. RTS is then
            ' forced low so the line is not left raised after a failed write.
            send_error()
            serialPort.RtsEnable = False
        End Try
    End Sub
    ''' <summary>
    ''' Reports a failed serial write in three places: the status label, the event log and, when a
    ''' TCP client is connected, the peer as "NO_SEND".
    ''' </summary>
    Public Sub send_error()
        sending = False
        lblStatus.Text = "Errore invio comando su seriale."
        write_eventlog(lblStatus.Text)
        If tcp_net_connected = True Then
            send_net_data("NO_SEND")
        End If
    End Sub

#Region "Pacchetto dati e funzioni richiesta dati"
    ''' <summary>
    ''' Code 10 is answered in the timeout_data handler, which writes inp_value either to the peer
    ''' as INDR or onto the input checkboxes.
    ''' </summary>
    Public Sub inp_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles inp_btn.Click
        code_packet_to_send(Active_address, 10, &H3F, 0)
    End Sub
    ''' <summary>
    ''' Fires once per request, after the reply window, and decides whether the request succeeded.
    ''' Each case number matches a command code passed to code_packet_to_send in this file; for
    ''' example the input button sends 10 and is handled by Case 10.
    ''' </summary>
    Public Sub timeout_data_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timeout_data.Tick
        ' The timer is one-shot: it disables itself here and is re-armed only by a new request or
        ' by Delay_ReRequest.
        timeout_data.Enabled = False
        ' The code is saved before it is reset to 0 at the end, so Delay_ReRequest can restore it
        ' for a resend.
        last_timeout_type = data_timeout_type
        ' While SearchDevice or ProgramAddress is True, nothing is reported and no retry is
        ' scheduled; only the two flags at the end are reset.
        If SearchDevice = False And ProgramAddress = False Then
            If correct_packet_data = True Then
                ' A valid reply restores the single retry, so the next request can again be resent
                ' once.
                is_first_request_without_answer = True
                ' This is the default status for every successful case; the cases below may
                ' overwrite it.
                lblStatus.Text = "Operazione eseguita"
                Select Case data_timeout_type
                    ' A valid reply whose code matches no known request is only logged.
                    Case 0
                        write_eventlog("Errore ricezione tipologia pacchetto")
                    Case 1
                        lblStatus.Text = "Connesso con device"
                        If tcp_net_connected Then
                            ' Case 1 answers the connect request sent by lstDevice_connect; the
                            ' value reported is imp_value_2.
                            send_net_data("PRESENCE_" + Str(Active_address) + "_" + Str(imp_value_2) + "_OK")
                        End If
                    Case 10
                        If tcp_net_connected Then
                            send_net_data("INDR_" + Str(Active_address) + "_" + Str(inp_value) + "_READOK")
                        Else
                            update_input_check()
                        End If
                    Case 11
                        ' The OUTDR reply is sent only for a plain read (mask_mode 0). When a
                        ' masked change is pending, the checkboxes are refreshed instead, and the
                        ' peer gets its answer from the write's Case 12.
                        If tcp_net_connected And mask_mode = 0 Then
                            send_net_data("OUTDR_" + Str(Active_address) + "_" + Str(out_value) + "_READOK")
                        Else
                            update_output_check()
                        End If
                        If mask_mode <> 0 Then
                            ' Mode 1 sets the mask bits on the outputs just read, and mode 2 keeps
                            ' only the bits that are also in mask. Example: out_value 5 with mask
                            ' 16 writes 21 in mode 1, while out_value 5 with mask 4 writes 4 in
                            ' mode 2.
                            If mask_mode = 1 And tcp_net_connected Then
                                code_packet_to_send(Active_address, 12, mask Or out_value, 0)
                            ElseIf mask_mode = 2 And tcp_net_connected Then
                                code_packet_to_send(Active_address, 12, mask And out_value, 0)
                            End If
                            ' The early Exit Sub skips the common reset at the end, so
                            ' correct_packet_data is cleared here. data_timeout_type keeps the
                            ' value 11 until the next request.
                            mask_mode = 0
                            correct_packet_data = False
                            Exit Sub
                        End If
                    Case 12
                        If tcp_net_connected Then
                            send_net_data("OUTDW_" + Str(Active_address) + "_" + Str(out_value) + "_OK")
                        Else
                            update_output_check()
                        End If
                    ' Codes 13, 14 and 15 are the three ADC buttons, and all of them report the
                    ' same adc_value.
                    Case 13, 14, 15
                        If tcp_net_connected Then
                            send_net_data("ADCR_" + Str(Active_address) + "_" + CStr(adc_value) + "_READOK")
                        Else
                            txtAdcVal.Text = adc_value
                        End If
                    Case 16
                        If tcp_net_connected Then
                            send_net_data("INHLR_" + Str(Active_address) + "_" + Str(imp_value_2) + "_" + Str(imp_value_1) + "_READOK")
                        Else
                            ' Inside this Else, tcp_net_connected is already False, so only
                            ' ShowInTaskbar decides whether the H/L register form is shown and
                            ' refreshed.
                            If ShowInTaskbar And tcp_net_connected = False Then
                                Registri_HL.Show()
                                Registri_HL.update_data_form()
                            End If
                        End If
                    Case 17
                        If test_open_form("Registri_HL") And tcp_net_connected = False Then
                            ' The reset is treated as done only when imp_value_1 is 82. The peer
                            ' message then depends on imp_value_2: 65 gives RESETHL, 72 gives
                            ' RESETH and 76 gives RESETL. Any other value sends nothing.
                            If imp_value_1 = 82 Then
                                ' The update starts once the box is closed: under Mono neither the
                                ' disabled form's button nor this timer's next tick answers before.
                                MsgBox("Reset effettuato.", MsgBoxStyle.Information, "Operazione eseguita")
                                Registri_HL.tmrUpdate.Start()
                            End If
                        End If
                        If tcp_net_connected And imp_value_1 = 82 Then
                            If imp_value_2 = 65 Then
                                send_net_data("RESETHL_" + Str(Active_address) + "_OK")
                            ElseIf imp_value_2 = 72 Then
                                send_net_data("RESETH_" + Str(Active_address) + "_OK")
                            ElseIf imp_value_2 = 76 Then
                                send_net_data("RESETL_" + Str(Active_address) + "_OK")
                            End If
                        End If
                    Case 18
                        If tcp_net_connected Then
                            send_net_data("OUTPR_" + Str(Active_address) + "_" + Str(imp_value_1) + "_" + Str(imp_value_2) + "_READOK")
                        Else
                            If ShowInTaskbar Then
                                OutImp.Show()
                            End If
                        End If
                    Case 19
                        ' When the OutImp form is open in manual mode, a confirmed register write
                        ' closes it.
                        If test_open_form("OutImp") And tcp_net_connected = False Then
                            MsgBox("Nuovo valore registro scritto correttamente.", MsgBoxStyle.Information, "Operazione eseguita")
                            OutImp.Close()
                        End If
                        If tcp_net_connected Then
                            send_net_data("OUTPW_" + Str(Active_address) + "_" + Str(imp_value_1) + "_" + Str(imp_value_2) + "_OK")
                        End If
                    Case 20
                        ' Only imp_value_1 = 83 is reported as a started conversion; any other
                        ' value leaves the default status.
                        If imp_value_1 = 83 Then
                            lblStatus.Text = "Conversione temperatura iniziata"
                            If tcp_net_connected Then
                                send_net_data("TEMPSC_" + Str(Active_address) + "_OK")
                            End If
                        End If
                    Case 21, 22
                        ' Codes 21 and 22 both decode the raw sign and value with
                        ' decode_temp_from_18S20. The result is stored in temp_decoded before it
                        ' is sent or shown.
                        temp_decoded = decode_temp_from_18S20(temp_sign, temp_value)
                        If tcp_net_connected Then
                            send_net_data("TEMPR_" + Str(Active_address) + "_" + Str(temp_decoded) + "_READOK")
                        Else
                            txtTemp.Text = Str(temp_decoded)
                        End If
                    Case 23
                        If tcp_net_connected Then
                            send_net_data("ABSPOSCAMERA_" + Str(Active_address) + "_" + Str(imp_value_1) + "_" + Str(imp_value_2) + "_OK")
                        Else
                            ' Cases 23 and 25 both put imp_value_1 into the absolute-position
                            ' control, while Case 24 puts imp_value_2 into the incremental one.
                            nupAbsPosMotor.Value = imp_value_1
                        End If
                    Case 25
                        If tcp_net_connected Then
                            send_net_data("RDPOSCAMERA_" + Str(Active_address) + "_" + Str(imp_value_1) + "_" + Str(imp_value_2) + "_READOK")
                        Else
                            nupAbsPosMotor.Value = imp_value_1
                        End If
                    Case 24
                        If tcp_net_connected Then
                            send_net_data("INCPOSCAMERA_" + Str(Active_address) + "_" + Str(imp_value_1) + "_" + Str(imp_value_2) + "_OK")
                        Else
                            nupIncPosMotor.Value = imp_value_2
                        End If
                    Case 26
                        ' imp_value_1 selects the sub-operation and imp_value_2 carries its data.
                        ' Codes 1 and 2 carry a flag byte that updateImpCameraCheck shows. Codes
                        ' 10 and 11 carry a memory index. Other sub-codes report nothing beyond
                        ' the default status.
                        If imp_value_1 = 1 Then
                            If tcp_net_connected Then
                                send_net_data("RDIMPCAMERA_" + Str(Active_address) + "_" + Str(imp_value_2) + "_READOK")
                            Else
                                updateImpCameraCheck()
                            End If
                        ElseIf imp_value_1 = 2 Then
                            If tcp_net_connected Then
                                send_net_data("WRIMPCAMERA_" + Str(Active_address) + "_" + Str(imp_value_2) + "_OK")
                            Else
                                updateImpCameraCheck()
                            End If
                        ElseIf imp_value_1 = 10 Then
                            If tcp_net_connected Then
                                send_net_data("RSTMEMPOSCAMERA_" + Str(Active_address) + "_" + Str(imp_value_2) + "_OK")
                            Else
                                nupCameraMemIndex.Value = imp_value_2
                            End If
                        ElseIf imp_value_1 = 11 Then
                            If tcp_net_connected Then
                                send_net_data("ADDMEMPOSCAMERA_" + Str(Active_address) + "_" + Str(imp_value_2) + "_OK")
                            Else
                                nupCameraMemIndex.Value = imp_value_2
                            End If
                        End If
                    ' Code 63 is an error reply, and error_code selects the message. For an
                    ' error_code outside 3 to 8, the status keeps "Operazione eseguita", and that
                    ' text is what gets logged.
                    Case 63
                        If error_code = 3 Then
                            lblStatus.Text = "Lettura senza richiesta di rilevazione dato sensore!"
                            If tcp_net_connected Then
                                send_net_data("NO_DATACONV_COMMAND_" + Str(Active_address))
                            End If
                        ElseIf error_code = 4 Then
                            lblStatus.Text = "Sensore temperatura su device con indirizzo " + CStr(Active_address) + " non rilevato."
                            If tcp_net_connected Then
                                send_net_data("NO_SENSOR_ERROR_" + Str(Active_address))
                            End If
                        ElseIf error_code = 5 Then
                            lblStatus.Text = "Conversione ancora in corso!"
                            If tcp_net_connected Then
                                send_net_data("WAIT_TEMPCONV_" + Str(Active_address))
                            End If
                        ElseIf error_code = 6 Then
                            lblStatus.Text = "Motore camera in posizionamento! Attendere."
                            If tcp_net_connected Then
                                send_net_data("BUSY_MOTOR_" + Str(Active_address))
                            End If
                        ElseIf error_code = 7 Then
                            lblStatus.Text = "Valore motore fuori range!"
                            If tcp_net_connected Then
                                send_net_data("NO_RANGE_MOTOR_" + Str(Active_address))
                            End If
                        ElseIf error_code = 8 Then
                            lblStatus.Text = "Locazione memoria non valida!"
                            If tcp_net_connected Then
                                send_net_data("NO_RANGE_MEMORY_" + Str(Active_address))
                            End If
                        End If
                        write_eventlog(lblStatus.Text)
                End Select
            Else
                ' No valid reply in time: the decision to resend or give up is left to the
                ' one-shot Delay_ReRequest timer.
                Delay_ReRequest.Enabled = True
            End If
        End If
        ' Cleared for every path except the masked Case 11 exit, so a stale reply cannot be taken
        ' as the answer to the next request.
        correct_packet_data = False
        data_timeout_type = 0
    End Sub
    ''' <summary>
    ''' Gives each request exactly one resend. The first missed reply resends; a second miss in a
    ''' row counts an error and resets the form.
    ''' </summary>
    Private Sub Delay_ReRequest_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Delay_ReRequest.Tick
        Delay_ReRequest.Enabled = False
        If is_first_request_without_answer = True Then
            ' The type must be restored because timeout_data_Tick already zeroed it. Without this,
            ' a valid reply to the resend would fall into Case 0.
            data_timeout_type = last_timeout_type
            ' The reply timer is armed before the resend, so the resent frame gets its own reply
            ' window.
            timeout_data.Enabled = True
            send_data(last_data_send)
            is_first_request_without_answer = False
        Else
            'incremento contatore errori
            is_first_request_without_answer = True
            ' Giving up also rearms the retry flag for the next request and drops any pending
            ' masked write.
            Disable_all()
            mask_mode = 0
            error_packet_count = error_packet_count + 1
            If tcp_net_connected Then
                send_net_data("NO_DEVICE_ANSWER_" + Str(Active_address))
            End If
        End If
    End Sub
#End Region

#Region "Pulsanti di comando"
    ''' <summary>
    ''' The three ADC buttons send codes 13, 14 and 15, each with the fixed value &amp;H3F. All
    ''' three end in the same Case 13, 14, 15 handling.
    ''' </summary>
    Public Sub btnAdcAc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdcAc.Click
        code_packet_to_send(Active_address, 13, &H3F, 0)
    End Sub
    Public Sub btnInout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInout.Click
        code_packet_to_send(Active_address, 11, &H3F, 0)
    End Sub
    Public Sub btnTemp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTemp.Click
        code_packet_to_send(Active_address, 20, &H3F, 0)
    End Sub
    Public Sub btnTempRic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTempRic.Click
        code_packet_to_send(Active_address, 21, &H3F, 0)
    End Sub
    Public Sub btnSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Public Sub btnImp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ImpForm.Show()
    End Sub
    ''' <summary>
    ''' Scanning is only offered while correct_activation is True; otherwise the refusal is shown
    ''' and logged.
    ''' </summary>
    Private Sub btnScan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScan.Click
        If correct_activation Then
            SearchForm.Show()
        Else
            lblStatus.Text = "Impossibile eseguire scansione device, porta COM chiusa!"
            write_eventlog(lblStatus.Text)
        End If
    End Sub
    ''' <summary>
    ''' Selecting a device in the list sends the connect request (code 1) to the address at the
    ''' start of the selected text. Any exception in this handler is caught and ignored.
    ''' </summary>
    Private Sub lstDevice_connect(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstDevice.Click
        Try
            If correct_activation Then
                ' A new device is taken only when the selection is not empty and neither timer is
                ' running, meaning no request is in flight. Otherwise the selection snaps back to
                ' the device already in use.
                If lstDevice.SelectedItem <> "" And timeout_data.Enabled = False And Delay_ReRequest.Enabled = False Then
                    last_selected_item = lstDevice.SelectedItem
                    Disable_all()
                    btnDisconnect.Enabled = True
                    ' The address is the text before the first space, read with Val. For example,
                    ' "12 something" gives 12, and text with no leading digits gives 0.
                    Dim splitSelect() As String = lstDevice.SelectedItem.split(" ")
                    Active_address = Val(splitSelect(0))
                    code_packet_to_send(Active_address, 1, &H3F, 0)
                Else
                    lstDevice.SelectedItem = last_selected_item
                End If
            Else
                lblStatus.Text = "Impossibile eseguire l'operazione. Porta COM chiusa!"
                write_eventlog(lblStatus.Text)
            End If
        Catch
        End Try
    End Sub
    Private Sub btnDisconnect_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisconnect.Click
        Disable_all()
    End Sub
    ''' <summary>
    ''' Sends the same code 18 as btnOutImp_Click.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        code_packet_to_send(Active_address, 18, &H3F, 0)
    End Sub
    Private Sub btnTempLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTempLast.Click
        code_packet_to_send(Active_address, 22, &H3F, 0)
    End Sub
    Private Sub btnOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOut.Click
        ' Unlike the read buttons, the write-output command carries out_w_value, the bitmask built
        ' from the eight output checkboxes.
        code_packet_to_send(Active_address, 12, out_w_value, 0)
    End Sub
    Private Sub btnAdcRic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdcRic.Click
        code_packet_to_send(Active_address, 14, &H3F, 0)
    End Sub
    Private Sub btnAdcLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdcLast.Click
        code_packet_to_send(Active_address, 15, &H3F, 0)
    End Sub
    Private Sub btnOutImp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOutImp.Click
        code_packet_to_send(Active_address, 18, &H3F, 0)
    End Sub
    Private Sub btnRegHL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegHL.Click
        code_packet_to_send(Active_address, 16, &H3F, 0)
    End Sub
#End Region

#Region "Gestione check box"
    ''' <summary>
    ''' Rebuilds out_w_value whenever any output checkbox changes; chkOutVal1 is bit 0 (value 1) and
    ''' chkOutVal8 is bit 7 (value 128). Example: boxes 1, 3 and 8 checked give 1 + 4 + 128 = 133.
    ''' Because update_output_check sets these same boxes, a read of the outputs also leaves
    ''' out_w_value equal to the bits just read.
    ''' </summary>
    Public Sub update_OutValue_to_write(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOutVal1.CheckedChanged, chkOutVal2.CheckedChanged, chkOutVal3.CheckedChanged, chkOutVal4.CheckedChanged, chkOutVal5.CheckedChanged, chkOutVal6.CheckedChanged, chkOutVal7.CheckedChanged, chkOutVal8.CheckedChanged
        ' Starts from zero so the result depends only on the current box states, not on earlier
        ' values.
        out_w_value = 0
        If chkOutVal1.Checked Then
            out_w_value = out_w_value + 1
        End If
        If chkOutVal2.Checked Then
            out_w_value = out_w_value + 2
        End If
        If chkOutVal3.Checked Then
            out_w_value = out_w_value + 4
        End If
        If chkOutVal4.Checked Then
            out_w_value = out_w_value + 8
        End If
        If chkOutVal5.Checked Then
            out_w_value = out_w_value + 16
        End If
        If chkOutVal6.Checked Then
            out_w_value = out_w_value + 32
        End If
        If chkOutVal7.Checked Then
            out_w_value = out_w_value + 64
        End If
        If chkOutVal8.Checked Then
            out_w_value = out_w_value + 128
        End If
    End Sub
    ''' <summary>
    ''' Shows bits 0 to 7 of inp_value on chkInVal1 to chkInVal8. Each masked bit divided by its own
    ''' weight is 0 or 1, which is then used as the condition. Example: inp_value 6 checks boxes 2
    ''' and 3 and clears the rest.
    ''' </summary>
    Sub update_input_check()
        If (inp_value And 1) Then
            chkInVal1.Checked = True
        Else
            chkInVal1.Checked = False
        End If
        If ((inp_value And 2) / 2) Then
            chkInVal2.Checked = True
        Else
            chkInVal2.Checked = False
        End If
        If ((inp_value And 4) / 4) Then
            chkInVal3.Checked = True
        Else
            chkInVal3.Checked = False
        End If
        If ((inp_value And 8) / 8) Then
            chkInVal4.Checked = True
        Else
            chkInVal4.Checked = False
        End If
        If ((inp_value And 16) / 16) Then
            chkInVal5.Checked = True
        Else
            chkInVal5.Checked = False
        End If
        If ((inp_value And 32) / 32) Then
            chkInVal6.Checked = True
        Else
            chkInVal6.Checked = False
        End If
        If ((inp_value And 64) / 64) Then
            chkInVal7.Checked = True
        Else
            chkInVal7.Checked = False
        End If
        If ((inp_value And 128) / 128) Then
            chkInVal8.Checked = True
        Else
            chkInVal8.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Same bit-to-checkbox mapping as update_input_check, applied to out_value and the output
    ''' boxes. Setting these boxes also refreshes out_w_value through update_OutValue_to_write.
    ''' </summary>
    Sub update_output_check()
        If (out_value And 1) Then
            chkOutVal1.Checked = True
        Else
            chkOutVal1.Checked = False
        End If
        If ((out_value And 2) / 2) Then
            chkOutVal2.Checked = True
        Else
            chkOutVal2.Checked = False
        End If
        If ((out_value And 4) / 4) Then
            chkOutVal3.Checked = True
        Else
            chkOutVal3.Checked = False
        End If
        If ((out_value And 8) / 8) Then
            chkOutVal4.Checked = True
        Else
            chkOutVal4.Checked = False
        End If
        If ((out_value And 16) / 16) Then
            chkOutVal5.Checked = True
        Else
            chkOutVal5.Checked = False
        End If
        If ((out_value And 32) / 32) Then
            chkOutVal6.Checked = True
        Else
            chkOutVal6.Checked = False
        End If
        If ((out_value And 64) / 64) Then
            chkOutVal7.Checked = True
        Else
            chkOutVal7.Checked = False
        End If
        If ((out_value And 128) / 128) Then
            chkOutVal8.Checked = True
        Else
            chkOutVal8.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Bits 0, 1 and 2 of imp_value_2 drive the search-home, motor-free and auto-save boxes; higher
    ''' bits are not shown.
    ''' </summary>
    Public Sub updateImpCameraCheck()
        If imp_value_2 And 1 Then
            chkCameraSearchHome.Checked = True
        Else
            chkCameraSearchHome.Checked = False
        End If
        If ((imp_value_2 And 2) / 2) Then
            chkCameraMotorFree.Checked = True
        Else
            chkCameraMotorFree.Checked = False
        End If
        If ((imp_value_2 And 4) / 4) Then
            chkCameraAutoSave.Checked = True
        Else
            chkCameraAutoSave.Checked = False
        End If
    End Sub
#End Region

#Region "Menu"
    Private Sub btnOpenCom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        OpenComm()
    End Sub
    ''' <summary>
    ''' Address setup needs correct_activation and is refused while auto_mode is True.
    ''' </summary>
    Private Sub SetupIndirizziToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetupIndirizziToolStripMenuItem.Click
        If correct_activation Then
            If auto_mode Then
                MsgBox("Non è possibile assegnare indirizzi in modalità automatica.", MsgBoxStyle.Information, "BeldeRo Controller")
            Else
                Adr_setup.Show()
            End If
        Else
            lblStatus.Text = "Impossibile eseguire l'operazione. Porta COM chiusa!"
            write_eventlog(lblStatus.Text)
        End If
    End Sub
    ''' <summary>
    ''' Settings cannot be changed in automatic mode.
    ''' </summary>
    Private Sub ImpostazioniToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImpostazioniToolStripMenuItem.Click
        If auto_mode Then
            MsgBox("Non è possibile modificare le impostazioni in modalità automatica.", MsgBoxStyle.Information, "BeldeRo Controller")
            Return
        End If
        ' An open serial port is closed first, so it is not open while the settings form is shown.
        If serialPort.IsOpen Then
            CloseComm()
        End If
        ImpForm.Show()
    End Sub
    Private Sub ApriPortaCOMToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ApriPortaCOMToolStripMenuItem.Click
        If Not serialPort.IsOpen Then
            OpenComm()
        End If
    End Sub
    ''' <summary>
    ''' Clears the manual connection state before the TCP listener takes over.
    ''' </summary>
    Private Sub AutomaticaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutomaticaToolStripMenuItem.Click
        Disable_all()
        Enable_tcp_listen()
    End Sub
    Private Sub ManualeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ManualeToolStripMenuItem.Click
        Disable_tcp_listen()
    End Sub
#End Region

#Region "Gestione auto"
    ''' <summary>
    ''' Reset interfaccia modo automatico
    ''' </summary>
    Public Sub reset_auto_mode()
        ' Returns the menus and groups to the manual layout. Disable_tcp_listen calls this before
        ' stopping its timers.
        btnAutoDisconnect.Enabled = False                                 'disattivo per sicurezza ulteriore su disconnessione
        grpManual.Enabled = True                                            'riabilito modalità manuale
        ManualeToolStripMenuItem.Enabled = False
        AttivitàBroadcastToolStripMenuItem.Enabled = True
        grpAuto.Enabled = False			                                    'disabilito gruppo automatico
        AutomaticaToolStripMenuItem.Enabled = True
        txtAutoStatus.Text = "Porta TCP chiusa."
    End Sub
    ''' <summary>
    ''' Abilitazione attesa connessioni entranti
    ''' </summary>
    Public Sub Enable_tcp_listen()
        ' All steps share one Try. A non-numeric TCP_Port setting makes Convert.ToInt32 throw, and
        ' a port that cannot be bound makes Start throw; both end in the Catch, which leaves
        ' auto_mode unchanged.
        Try
            ManualeToolStripMenuItem.Enabled = True
            AutomaticaToolStripMenuItem.Enabled = False
            AttivitàBroadcastToolStripMenuItem.Enabled = False
            grpManual.Enabled = False                           'Disabilito modalità manuale
            grpAuto.Enabled = True                              'Abilito modalità automatica
            ' The listener accepts connections on every local address, on the port from the
            ' application settings.
            net_wait = New TcpListener(Net.IPAddress.Any, Convert.ToInt32(My.Settings.TCP_Port))    'apro socket ed attendo connessione entrante
            net_wait.Start()                                    'inizio porta in ascolto
            txtAutoStatus.Text = "In ascolto su porta TCP..."	'Scrivo stato in interfaccia automatica
            txtAutoStatus.Select(0, 0)
            ' Incoming clients are not accepted here; tmr_net_connection is started to watch for
            ' them. tcp_net_connected therefore stays False until a client arrives.
            tmr_net_connection.Start()                          'Attivo timer attesa connessione entrante
            tcp_net_connected = False
            auto_mode = True
        Catch
            lblStatus.Text = "Errore attivazione modalità automatica"
            write_eventlog(lblStatus.Text)
        End Try
    End Sub
    ''' <summary>
    ''' Disabilitazione attesa connessioni entranti
    ''' </summary>
    Public Sub Disable_tcp_listen()
        ' Leaves automatic mode by first restoring the manual layout, then releasing the network
        ' resources.
        Try
            reset_auto_mode()
            ' All three network timers are stopped before the sockets are closed, so no tick runs
            ' against a closed or cleared socket.
            tmr_net_connection.Stop()            'fermo timer attesa connessione in ingresso
            tmr_net_data.Stop()
            tmr_net_status.Stop()

            ' The client is only closed when tcp_net_connected says one exists; its reference is
            ' then cleared.
            If tcp_net_connected Then
                net_client.Client.Close()             'Chiudo socket client
                net_client.Close()                    'Dispongo socket client
                net_client = Nothing
            End If
            ' The listener is closed through its underlying socket and then cleared, so
            ' Enable_tcp_listen can create a new one.
            If (Not net_wait Is Nothing) Then
                net_wait.Server.Close() 'Chiudo socket server
                net_wait = Nothing
            End If
            auto_mode = False
            ' The active address goes back to 0, so no device stays selected after leaving
            ' automatic mode.
            Active_address = 0
            tcp_net_connected = False
        Catch
            lblStatus.Text = "Errore disabilitazione porta TCP"
            write_eventlog(lblStatus.Text)
        End Try
    End Sub
#End Region
End Class
