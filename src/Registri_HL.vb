''' <summary>
''' A form that shows two 8-bit registers, H and L, as sixteen check boxes and sends reset and
''' update packets to the device at MainForm.Active_address. Each button passes its codes to
''' Utility_class.code_packet_to_send. The check boxes change only when update_data_form runs, and
''' that method takes its bytes from MainForm.imp_value_1 and imp_value_2, so those values must be
''' set before it is called. The update timer clicks the update button once for each time the timer
''' is started.
''' </summary>
Public Class Registri_HL
    ''' <summary>
    ''' Last high-register byte, copied from MainForm.imp_value_2; each of its bits drives one
    ''' chkRegH box.
    ''' </summary>
    Dim H_data As Byte
    ''' <summary>
    ''' Last low-register byte, copied from MainForm.imp_value_1; each of its bits drives one
    ''' chkRegL box.
    ''' </summary>
    Dim L_data As Byte
    '*********************************************************************************************************
    ' reset dei registri
    '*********************************************************************************************************
    Private Sub btnReset_H_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset_H.Click
        ' Reset of the H register goes to the active address with codes 17 and 82. The L reset and
        ' the general reset send the same codes and differ only in the last argument, which is the
        ' character code of "L" or "A".
        Utility_class.code_packet_to_send( _
            MainForm.Active_address, 17, 82, Asc("H"))
    End Sub

    Private Sub btnReset_L_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset_L.Click
        Utility_class.code_packet_to_send( _
            MainForm.Active_address, _
            17, 82, Asc("L"))
    End Sub
    '*********************************************************************************************************

    '*********************************************************************************************************
    ' settaggio del form
    '*********************************************************************************************************
    Public Sub update_data_form()
        ' The order matters: imp_value_1 is the low byte and imp_value_2 is the high byte, so
        ' swapping them would swap the two rows of boxes.
        L_data = MainForm.imp_value_1
        H_data = MainForm.imp_value_2
        ' Bit 0 sets chkRegH1, because any nonzero Byte converts to True.
        If H_data And 1 Then
            chkRegH1.Checked = True
        Else
            chkRegH1.Checked = False
        End If
        ' Masking and then dividing by the mask gives 1 or 0, which converts to True or False. For
        ' example, H_data = 6 gives 1 for masks 2 and 4 and 0 for mask 1, so only chkRegH2 and
        ' chkRegH3 are checked. Box k always shows bit k-1.
        If ((H_data And 2) / 2) Then
            chkRegH2.Checked = True
        Else
            chkRegH2.Checked = False
        End If
        If ((H_data And 4) / 4) Then
            chkRegH3.Checked = True
        Else
            chkRegH3.Checked = False
        End If
        If ((H_data And 8) / 8) Then
            chkRegH4.Checked = True
        Else
            chkRegH4.Checked = False
        End If
        If ((H_data And 16) / 16) Then
            chkRegH5.Checked = True
        Else
            chkRegH5.Checked = False
        End If
        If ((H_data And 32) / 32) Then
            chkRegH6.Checked = True
        Else
            chkRegH6.Checked = False
        End If
        If ((H_data And 64) / 64) Then
            chkRegH7.Checked = True
        Else
            chkRegH7.Checked = False
        End If
        If ((H_data And 128) / 128) Then
            chkRegH8.Checked = True
        Else
            chkRegH8.Checked = False
        End If
        ' The L row repeats the H bit mapping, from bit 0 in chkRegL1 up to bit 7 in chkRegL8.
        If L_data And 1 Then
            chkRegL1.Checked = True
        Else
            chkRegL1.Checked = False
        End If
        If ((L_data And 2) / 2) Then
            chkRegL2.Checked = True
        Else
            chkRegL2.Checked = False
        End If
        If ((L_data And 4) / 4) Then
            chkRegL3.Checked = True
        Else
            chkRegL3.Checked = False
        End If
        If ((L_data And 8) / 8) Then
            chkRegL4.Checked = True
        Else
            chkRegL4.Checked = False
        End If
        If ((L_data And 16) / 16) Then
            chkRegL5.Checked = True
        Else
            chkRegL5.Checked = False
        End If
        If ((L_data And 32) / 32) Then
            chkRegL6.Checked = True
        Else
            chkRegL6.Checked = False
        End If
        If ((L_data And 64) / 64) Then
            chkRegL7.Checked = True
        Else
            chkRegL7.Checked = False
        End If
        If ((L_data And 128) / 128) Then
            chkRegL8.Checked = True
        Else
            chkRegL8.Checked = False
        End If
    End Sub
    '*********************************************************************************************************

    '*********************************************************************************************************
    ' chiusura del form
    '*********************************************************************************************************
    Private Sub btnChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChiudi.Click
        ' Closing only sends no reset or update packet.
        Me.Close()
    End Sub

    '*********************************************************************************************************


    '*********************************************************************************************************
    ' resest generale dei registri dei ingressi
    '*********************************************************************************************************
    Private Sub btnResetHL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetHL.Click
        Utility_class.code_packet_to_send( _
            MainForm.Active_address, 17, 82, Asc("A"))
    End Sub
    '*********************************************************************************************************

    '*********************************************************************************************************
    ' routine di update
    '*********************************************************************************************************
    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        ' Update request with codes 16, 63, 0 to the active address. It does not touch the check
        ' boxes; they change only when update_data_form is called.
        Utility_class.code_packet_to_send( _
            MainForm.Active_address, 16, 63, 0)
    End Sub

    Private Sub tmrUpdate_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrUpdate.Tick
        ' Stopping the timer before the click makes each start of the timer produce one update
        ' request instead of one on every interval.
        Me.tmrUpdate.Stop()
        Me.btnUpdate.PerformClick()
    End Sub


    Private Sub Registri_HL_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The timer delay comes from the delay_operation user setting and is read as milliseconds
        ' by Timer.Interval.
        Me.tmrUpdate.Interval = My.Settings.delay_operation
    End Sub

    '*********************************************************************************************************
End Class
