''' <summary>
''' Edits serial timing settings while the main form's port is closed and the main form is hidden.
''' OK asks for confirmation when the master address changed, then stores the delays and restarts
''' the application. Cancel reloads settings, optionally reopens the port and shows the main form.
''' </summary>
Public Class ImpForm
    Dim conferma As Short
    ''' <summary>
    ''' Master address as loaded; OK compares the master selector against it to detect a change.
    ''' </summary>
    Dim addr_last_value As Byte
    Private Sub ImpForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MainForm.CloseComm()
        Dim cont As Integer
        Mainform_show(False)
        For cont = 0 To My.Computer.Ports.SerialPortNames.Count - 1
            ccbCOMimp.Items.Add(My.Computer.Ports.SerialPortNames(cont))
        Next
        nupDelay_imp.Value = My.Settings.delay_operation
        nupDisableRTS.Value = My.Settings.delay_RTS_off
        nupReSend.Value = My.Settings.delay_repeat
        nupEnableRTS.Value = My.Settings.delay_RTS_on
        addr_last_value = My.Settings.Addr_master_imp
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        If (nupMaster.Value <> addr_last_value) Then
            conferma = MsgBox("Cambiando l'indirizzo Master sarà necessario riassegnare gli indirizzi a tutti i dispositivi del bus. Continuo?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Avviso")
            If (conferma = MsgBoxResult.Yes) Then
                My.Settings.Save()
            Else
                ' Declining drops unsaved setting changes and keeps the form open without applying
                ' the delays.
                My.Settings.Reload()
                Exit Sub
            End If
        End If
        My.Settings.delay_operation = nupDelay_imp.Value
        My.Settings.delay_RTS_off = nupDisableRTS.Value
        My.Settings.delay_RTS_on = nupEnableRTS.Value
        My.Settings.delay_repeat = nupReSend.Value
        Application.Restart()
    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        My.Settings.Reload()
        ' The port closed at load is reopened only when automatic opening is enabled.
        If My.Settings.AutoOpenCom Then
            MainForm.ApriPortaCOMToolStripMenuItem.PerformClick()
        End If
        Mainform_show(True)
        Me.Close()
    End Sub
End Class
