''' <summary>
''' Shows MainForm's operation, correct-packet and error-packet counters in three labels. It fills
''' them when the form loads, then refreshes them on each tick of a timer that starts on load and is
''' stopped by the close button.
''' </summary>
Public Class StatForm
#Region "Events"
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click

        ' The timer is stopped before Close, so no further Tick refreshes run after the button
        ' closes the form.
        tmrDataUpdate.Stop()
        Me.Close()
    End Sub


    Private Sub StatForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        tmrDataUpdate.Start()

        ' Str puts a leading space before non-negative values, so 12 shows as " 12".
        lblOpTotVal.Text = Str(MainForm.operation_count)

        lblOpCorrectValue.Text = Str(MainForm.correct_packet_count)

        lblOpErrValue.Text = Str(MainForm.error_packet_count)

    End Sub
#End Region

    Private Sub tmrDataUpdate_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrDataUpdate.Tick
        '***********************
        'UPDATE DATA LABEL
        '************************
        lblOpTotVal.Text = Str(MainForm.operation_count)

        ' These are the same reads as in Load, so the labels keep up with the counters at the
        ' timer's interval.
        lblOpCorrectValue.Text = Str(MainForm.correct_packet_count)

        lblOpErrValue.Text = Str(MainForm.error_packet_count)


    End Sub
End Class
