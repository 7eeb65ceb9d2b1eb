''' <summary>
''' Walks the user through assigning a bus address to a slave device, in three steps chained by two
''' timers. The click sends a packet to the chosen address and starts tmrDeviceVerify. Its tick
''' reads the shared device_present flag; if it is False, the tick sends the programming packet and
''' starts timeoutAddressP, whose tick reports success from the shared addr_ok flag. Both flags are
''' public shared, so code outside this form can set them during the waits, and each tick clears its
''' flag after reading it.
''' </summary>
Public Class Adr_setup
    Public Shared device_present As Boolean
    Public Shared addr_ok As Boolean

    ''' <summary>
    ''' Captured at click time, so both later ticks use the same address while the controls stay
    ''' disabled.
    ''' </summary>
    Dim address_slave As Byte
    Private Sub btnAss_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAss.Click
        MainForm.OpenComm()

        ' nupAddr.Value is a Decimal and is narrowed implicitly to Byte here, so a value outside
        ' 0–255 would raise an overflow error.
        address_slave = nupAddr.Value
        ' metto in disabled i controlli...
        nupAddr.Enabled = False
        lblAddr.Enabled = False
        btnAss.Enabled = False
        btnFine.Enabled = False
        prgState.Enabled = True

        ' A slave must not share the master's address.
        If nupAddr.Value <> My.Settings.Addr_master_imp Then
            ' metto l'indirizzo attivo nella variabile globale (cosi' l'mscomm.. gestira' la comunicazione mediante quell'indirizzo.. :)
            MainForm.Active_address = address_slave


            'verifico che nel bus non vi sia un device con lo stesso identico indirizzo
            Utility_class.code_packet_to_send(address_slave, 1, 63, 0)
            ' avvio il timer per la verifica
            tmrDeviceVerify.Start()
            ' aggiorno la progress bar
            prgState.Value = 50
        Else
            MsgBox("L'indirizzo del dispositivo master coincide con quello impostato per lo slave. Cambiare l'indirizzo.", MsgBoxStyle.Exclamation, "Errore!")
            return_program()
        End If
    End Sub

    Private Sub tmrDeviceVerify_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrDeviceVerify.Tick
        ' fermo il timer
        tmrDeviceVerify.Stop()

        'verifico se il dispositivo esiste già
        If device_present = False Then
            Utility_class.code_packet_to_send(255, 60, My.Settings.Addr_master_imp, address_slave)
            ' inizio il timeout per la ricezione dell'avvenuta programmazione dell'indirizzo
            timeoutAddressP.Start()
            prgState.Value = 75

        Else
            MsgBox("Un altro device nel bus ha lo stesso indirizzo. Cambiare l'indirizzo.", MsgBoxStyle.Exclamation, "Errore!")
            return_program()
        End If
        ' Cleared in both branches so the next attempt starts from "not present" unless something
        ' sets it again during the wait.
        device_present = False
    End Sub

    Private Sub timeoutAddressP_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timeoutAddressP.Tick
        timeoutAddressP.Stop()

        If addr_ok = True Then
            prgState.Value = 100
            MsgBox("Indirizzi correttamente programmati nel device. Effettuare reset device per abilitare i nuovi indirizzi.", MsgBoxStyle.Information, "Procedura correttamente eseguita")
            return_program()
        Else
            MsgBox("Errore programmazione indirizzi nel device.", MsgBoxStyle.Critical, "Errore!")
            return_program()
        End If

        ' Cleared after the result is shown, so a later run cannot reuse a stale success.
        addr_ok = False

    End Sub

    Sub return_program()
        nupAddr.Enabled = True
        btnAss.Enabled = True
        lblAddr.Enabled = True
        btnFine.Enabled = True
        prgState.Value = 0
        prgState.Enabled = False
    End Sub

    Private Sub Adr_setup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Sets how long the click waits before the presence check reads device_present.
        tmrDeviceVerify.Interval = My.Settings.delay_operation

        MainForm.ProgramAddress = True

        Utility_class.Mainform_show(False)

        lblComPort.Text = My.Settings.COM_port_imp
        lblBits_view.Text = My.Settings.Bits_imp
        lblMaster_view_set.Text = My.Settings.Addr_master_imp
    End Sub

    Private Sub btnFine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFine.Click
        ' Undoes the flag and main-form call made in Adr_setup_Load before closing.
        MainForm.ProgramAddress = False
        Utility_class.Mainform_show(True)
        Me.Close()
    End Sub
End Class
