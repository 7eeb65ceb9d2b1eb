Option Strict On

Imports System.Threading
Imports System.IO.Ports
Imports System.IO
Imports System.ComponentModel
Imports System.Net.Sockets
Imports System.Text

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Public Delegate Sub myDelegate() 'definisco un nuovo oggetto delegate

    ' ------- ROUTINES --------------


    ' --- routine standard
    Sub send_net_data(ByRef data_to_send As String)
        ' Invia i dati sulla rete
        Try
            ' Null or empty text sends nothing. Otherwise the whole string goes to the connected
            ' client's stream as UTF-8, with no terminator or length prefix added.
            If Not String.IsNullOrEmpty(data_to_send) Then
                Dim buffer As Byte() = Encoding.UTF8.GetBytes(data_to_send)
                net_stream.Write(buffer, 0, buffer.Length)
            End If
        Catch
            ' A failed write drops the client and reopens the listener, so the program goes back
            ' to waiting for a new connection.
            lblStatus.Text = "Errore invio dati TCP!"
            write_eventlog(lblStatus.Text)
            Disable_tcp_listen()
            Enable_tcp_listen()
        End Try
    End Sub


    ' --------------

    Private Sub tmr_net_data_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmr_net_data.Tick

        ' Nothing is read until bytes are waiting. Stopping tmr_net_status here and restarting it
        ' only after a message is accepted restarts its interval, so that timer fires only when no
        ' message has been accepted for a whole interval.
        If net_client.Available > 0 Then
            tmr_net_data.Stop()
            tmr_net_status.Stop()
            Dim Received_text As String
            ' The buffer is sized to the bytes present at this moment. Bytes that arrive later are
            ' read on a later tick and checked as a separate message.
            Dim buffer As Byte() = New Byte(net_client.Available - 1) {}
            net_stream.Read(buffer, 0, buffer.Length)
            Received_text = Encoding.UTF8.GetString(buffer)
            Dim decoded_packet() As String = Received_text.Split("#"c) 'rompe il messaggio nei componenti
            ' verifica password
            If My.Settings.pswMB = "" Or decoded_packet(0) = My.Settings.pswMB Then
                ' Math.Min keeps Substring in range when the message is only the password. With
                ' pswMB "abc", the text "abc#X" leaves "X", and "abc" alone leaves an empty
                ' string.
                If My.Settings.pswMB <> "" Then Received_text = Received_text.Substring(Math.Min(decoded_packet(0).Length + 1, Received_text.Length)) 'rimuove la password
                decode_net_data(Received_text) 'esegue le istruzioni del messaggio
                tmr_net_data.Start()
                tmr_net_status.Start()
            Else
                ' A wrong password drops the client and reopens the listener. The data timers stay
                ' stopped until a new client is accepted.
                lblStatus.Text = "Autenticazione fallita!" 'controllo password fallito
                write_eventlog(lblStatus.Text)
                Disable_tcp_listen()
                Enable_tcp_listen()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The listener is polled on each tick. Once a client is accepted the listener is stopped, so
    ''' only one client is served until listening is enabled again.
    ''' </summary>
    Private Sub tmr_net_connection_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmr_net_connection.Tick
        If net_wait.Pending() Then
            tmr_net_connection.Stop()
            net_client = net_wait.AcceptTcpClient()
            net_wait.Stop()
            net_stream = net_client.GetStream()
            txtAutoStatus.Text = "Applicazione connessa."
            btnAutoDisconnect.Enabled = True
            ' While this flag is True, the request handlers send their replies to the network
            ' client instead of updating the form.
            tcp_net_connected = True
            tmr_net_data.Start()
            tmr_net_status.Start()
        End If
    End Sub

    Private Sub btnAutoDisconnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAutoDisconnect.Click
        Disable_tcp_listen()
        Enable_tcp_listen()
    End Sub

    ''' <summary>
    ''' This tick only happens after a full interval with no accepted message, because each accepted
    ''' message restarts the timer. The client is then dropped and listening starts again.
    ''' </summary>
    Private Sub tmr_net_status_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmr_net_status.Tick
        Disable_tcp_listen()
        Enable_tcp_listen()
    End Sub

    ' ----- eventi classici MENU -----------
    Private Sub ChiudiPortaCOMToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChiudiPortaCOMToolStripMenuItem.Click
        ' In automatic mode the network client can still send bus commands, so closing the port is
        ' refused.
        If auto_mode Then
            MsgBox("Non è possibile chiudere la porta COM in modalità automatica.", MsgBoxStyle.Information, "BeldeRo Controller")
        Else
            CloseComm()
        End If

    End Sub

    ''' <summary>
    ''' Hides the form and shows the tray icon. Clicking the icon reverses both steps.
    ''' </summary>
    Private Sub MinimizzaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MinimizzaToolStripMenuItem.Click
        NotifyIcon1.Visible = True
        Me.ShowInTaskbar = False
        Me.Visible = False
    End Sub

    Private Sub NotifyIcon1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseClick
        Me.ShowInTaskbar = True
        Me.Visible = True
        NotifyIcon1.Visible = False
    End Sub

    Private Sub InformazioniToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InformazioniToolStripMenuItem.Click
        AboutBox1.Show()
    End Sub

    Private Sub EsciToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EsciToolStripMenuItem.Click
        ' The flag marks an exit chosen from this menu, so MainForm_Closing asks for confirmation.
        ' A close from anywhere else skips the question and is only logged.
        btnClosePress = True
        Me.Close()

    End Sub

    ' -------------- gestione evento di uscita ------------------------
    Sub MainForm_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        ' funzione chiamata quando si cerca di chiudere la form con la "X"
        ' l'evento "e.cancel" anripugna la funzione coninua, invece se "false" la chiude
        Dim Scelta As Byte
        ' The flag is cleared before asking, so a cancelled exit does not leave it set for the
        ' next close.
        If btnClosePress Then
            btnClosePress = False
            Scelta = CByte(MsgBox("Sei sicuro di voler uscire da BeldeRo Controller? " & _
                                  "Ogni attività sul bus verrà interrotta.", MsgBoxStyle.YesNo Or MsgBoxStyle.Information, _
                                  "Vuoi uscire da BeldeRo Controller?"))
            If Scelta <> MsgBoxResult.Yes Then
                e.Cancel = True 'quando è true la chiusura viene annullata e il form resta aperto
            Else
                ' End stops the program at once after logging, so shutdown does not continue
                ' through the normal form-closing sequence.
                write_eventlog("Chiusura programma BeldeRo Controller")
                End
            End If
        Else
            ' A close that did not come from the menu is never cancelled, only logged.
            write_eventlog("Chiusura programma BeldeRo Controller")
        End If
    End Sub


    Private Sub btnImpPosAbs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImpPosAbs.Click
        ' Command 23 sends the position from nupAbsPosMotor. Case 23 of timeout_data_Tick handles
        ' the answer.
        code_packet_to_send(Active_address, 23, CByte(nupAbsPosMotor.Value), 0) 'pacchetto trasmissione
    End Sub

    Private Sub btnMotorAcq_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMotorAcq.Click
        ' Case 25 of timeout_data_Tick puts the returned position into nupAbsPosMotor, or sends it
        ' to the client.
        code_packet_to_send(Active_address, 25, 63, 0) 'pacchetto trasmissione
    End Sub

    Private Sub btnMotorIncPos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMotorIncPos.Click
        ' Command 24 moves by the step in nupIncPosMotor. The second argument is 1 from this
        ' button and 2 from btnMotorIncNeg.
        code_packet_to_send(Active_address, 24, 1, CByte(nupIncPosMotor.Value)) 'pacchetto trasmissione
    End Sub

    Private Sub btnMotorIncNeg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMotorIncNeg.Click
        code_packet_to_send(Active_address, 24, 2, CByte(nupIncPosMotor.Value)) 'pacchetto trasmissione
    End Sub

    Private Sub btnReadImpCamera_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReadImpCamera.Click
        ' Sub-command 1 reads the camera flags, and 2 writes out_impCamera_value. Case 26 of
        ' timeout_data_Tick shows either answer through updateImpCameraCheck.
        code_packet_to_send(Active_address, 26, 1, 63) 'pacchetto trasmissione
    End Sub

    Private Sub btnWriteImpCamera_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWriteImpCamera.Click
        code_packet_to_send(Active_address, 26, 2, out_impCamera_value) 'pacchetto trasmissione
    End Sub

    Private Sub impCamera_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles chkCameraAutoSave.CheckedChanged, chkCameraMotorFree.CheckStateChanged, chkCameraSearchHome.CheckedChanged

        'legge tutti e tre i bit e compone il byte
        out_impCamera_value = 0
        ' Bit 0 is home search, bit 1 is motor free and bit 2 is auto save, the same bits
        ' updateImpCameraCheck reads. All three checked give 1 + 2 + 4 = 7.
        If chkCameraSearchHome.Checked Then out_impCamera_value = CByte(out_impCamera_value + 1)
        If chkCameraMotorFree.Checked Then out_impCamera_value = CByte(out_impCamera_value + 2)
        If chkCameraAutoSave.Checked Then out_impCamera_value = CByte(out_impCamera_value + 4)
    End Sub


    Private Sub btnSaveCameraPos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveCameraPos.Click
        ' Sub-commands 11 and 10 carry the memory slot from nupCameraMemIndex. Case 26 writes the
        ' index returned by the device back into the same control.
        code_packet_to_send(Active_address, 26, 11, Convert.ToByte(nupCameraMemIndex.Value)) 'salva posizione
    End Sub

    Private Sub btnRecallCameraPos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecallCameraPos.Click
        code_packet_to_send(Active_address, 26, 10, Convert.ToByte(nupCameraMemIndex.Value)) 'richiama posizione
    End Sub

    ''' <summary>
    ''' The day the current counters belong to. It starts as the day the form is created.
    ''' </summary>
    Private stat_day As Date = Today

    Private Sub tmrRoutine_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrRoutine.Tick
        Dim current_day As Date = Today

        'se è cominciato un nuovo giorno (mezzanotte passata)
        If current_day <> stat_day Then
            ' Only the calendar date is compared, so the first tick after midnight closes the day.
            ' The totals are logged only when daily_stat is set, but the three counters are reset
            ' either way.
            stat_day = current_day
            If My.Settings.daily_stat = True Then
                write_eventlog("Statistiche giorno precedente: Operazioni totali " & operation_count & _
                               ", Esito positivo " & correct_packet_count & _
                               ", Esito negativo " & error_packet_count & ".")
            End If
            ' reset contatore
            operation_count = 0
            correct_packet_count = 0
            error_packet_count = 0
        End If
    End Sub

    Private Sub InformazioniAttivitàToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InformazioniAttivitàToolStripMenuItem.Click

    End Sub

    Private Sub ConversioneSensoriToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversioneSensoriToolStripMenuItem.Click
        code_packet_to_send(255, 50, 63, 0) 'comando di conversione in broadcast
    End Sub

    Private Sub InvioDataOraToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InvioDataOraToolStripMenuItem.Click
        Send_TimeAndDate_in_broadcast() 'manda data e ora in broadcast
    End Sub

    Private Sub StatisticheToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatisticheToolStripMenuItem.Click
        StatForm.Show()
    End Sub

    Private Sub VisualizzaLogToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VisualizzaLogToolStripMenuItem.Click
        ' The path is wrapped in quotes so that a log path with spaces reaches notepad as a single
        ' argument.
        Call Shell("notepad """ & log_file & """") 'apre il file di log con notepad
    End Sub

    Private Sub CancellaLogToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancellaLogToolStripMenuItem.Click
        Try
            ' File.Delete does not throw for a missing file. Only failures such as a locked file
            ' or denied access reach the Catch.
            File.Delete(log_file)
        Catch
            lblStatus.Text = "Impossibile eliminare file di log."
        End Try
    End Sub


End Class
