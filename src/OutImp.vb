''' <summary>
''' Edits a device register in which each of eight bits marks one output as pulsed, together with a
''' pulse delay. On load it copies both values from MainForm, shows the bits as eight checkboxes and
''' the delay in nupDelay. OK rebuilds the byte from the checkboxes, and only if the byte or the
''' delay changed and the user confirms, sends both with code 19 to MainForm.Active_address through
''' Utility_class. Reset redisplays the values taken at load, which are never updated afterwards.
''' </summary>
Public Class OutImp
    'Variabili
    Dim read_pulse_byte_data As Byte
    Dim write_pulse_byte_data As Byte
    ''' <summary>
    ''' Delay as loaded, kept for the change test and for Reset.
    ''' </summary>
    Dim delay_pulse As Byte
    Dim risp_msgbox As Byte

    Private Sub OutImp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        read_pulse_byte_data = MainForm.imp_value_1
        delay_pulse = MainForm.imp_value_2

      

        ' The loaded byte must lie within nupDelay's Minimum and Maximum, or setting Value throws.
        nupDelay.Value = delay_pulse


        view_state_on_checkbox()
       
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        read_checkbox_state()
        ' VB's Or evaluates both comparisons. Example: loaded 5 (Out1, Out3), user also checks
        ' Out2, rebuilt byte 7 differs, so the user is asked.
        If write_pulse_byte_data <> read_pulse_byte_data Or delay_pulse <> nupDelay.Value Then

            risp_msgbox = MsgBox("Sicuro di voler salvare il nuovo stato nel registro del device?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Salvare il nuovo registro?")

            ' After sending or declining the form stays open; only the unchanged path closes it.
            If risp_msgbox = MsgBoxResult.Yes Then

                Utility_class.code_packet_to_send(MainForm.Active_address, 19, write_pulse_byte_data, nupDelay.Value)

            End If
        Else
            Me.Close()

        End If

    End Sub

    ''' <summary>
    ''' Bit n, mask 2^(n-1), drives chkPulOutN. Dividing the masked value by its mask yields 1 or 0,
    ''' so each test equals a nonzero check. Example: 5 = 1 + 4 checks Out1 and Out3 only.
    ''' </summary>
    Private Sub view_state_on_checkbox()

        ' Settaggio uscite impulsive:

        'Settaggio Out1:
        If (read_pulse_byte_data And 1) <> 0 Then
            chkPulOut1.Checked = True
        Else
            chkPulOut1.Checked = False
        End If

        'Settaggio Out2:
        If ((read_pulse_byte_data And 2) / 2) <> 0 Then
            chkPulOut2.Checked = True
        Else
            chkPulOut2.Checked = False
        End If

        'Settaggio Out3:
        If ((read_pulse_byte_data And 4) / 4) <> 0 Then
            chkPulOut3.Checked = True
        Else
            chkPulOut3.Checked = False
        End If

        'Settaggio Out4:
        If ((read_pulse_byte_data And 8) / 8) <> 0 Then
            chkPulOut4.Checked = True
        Else
            chkPulOut4.Checked = False
        End If

        'Settaggio Out5:
        If ((read_pulse_byte_data And 16) / 16) <> 0 Then
            chkPulOut5.Checked = True
        Else
            chkPulOut5.Checked = False
        End If

        'Settaggio Out6:
        If ((read_pulse_byte_data And 32) / 32) <> 0 Then
            chkPulOut6.Checked = True
        Else
            chkPulOut6.Checked = False
        End If

        'Settaggio Out7:
        If ((read_pulse_byte_data And 64) / 64) <> 0 Then
            chkPulOut7.Checked = True
        Else
            chkPulOut7.Checked = False
        End If

        'Settaggio Out8:
        If ((read_pulse_byte_data And 128) / 128) <> 0 Then
            chkPulOut8.Checked = True
        Else
            chkPulOut8.Checked = False
        End If

    End Sub

    Private Sub read_checkbox_state()

        ' Cleared first because the field keeps the sum from any earlier OK press. The weights are
        ' distinct powers of two, so the total stays at most 255 and CByte cannot overflow.
        ' Example: Out1, Out3, Out8 give 1 + 4 + 128 = 133.
        write_pulse_byte_data = 0

        ' Lettura stato uscite impulsive

        'Lettura stato Out 1 impulso
        If chkPulOut1.Checked = True Then
            write_pulse_byte_data = CByte(write_pulse_byte_data + 1)
        End If

        'Lettura stato Out 2 impulso
        If chkPulOut2.Checked = True Then
            write_pulse_byte_data = CByte(write_pulse_byte_data + 2)
        End If

        'Lettura stato Out 3 impulso
        If chkPulOut3.Checked = True Then
            write_pulse_byte_data = CByte(write_pulse_byte_data + 4)
        End If

        'Lettura stato Out 4 impulso
        If chkPulOut4.Checked = True Then
            write_pulse_byte_data = CByte(write_pulse_byte_data + 8)
        End If

        'Lettura stato Out 5 impulso
        If chkPulOut5.Checked = True Then
            write_pulse_byte_data = CByte(write_pulse_byte_data + 16)
        End If

        'Lettura stato Out 6 impulso
        If chkPulOut6.Checked = True Then
            write_pulse_byte_data = CByte(write_pulse_byte_data + 32)
        End If

        'Lettura stato Out 7 impulso
        If chkPulOut7.Checked = True Then
            write_pulse_byte_data = CByte(write_pulse_byte_data + 64)
        End If

        'Lettura stato Out 8 impulso
        If chkPulOut8.Checked = True Then
            write_pulse_byte_data = CByte(write_pulse_byte_data + 128)
        End If

    End Sub

    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click

        ' Restores load-time values, not the last ones sent.
        view_state_on_checkbox()
        nupDelay.Value = delay_pulse

    End Sub
End Class
