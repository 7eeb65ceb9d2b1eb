''' <summary>
''' Scans slave addresses 1 to 254 on the bus, one request per tick of tmrSearchDelay, and lists in
''' MainForm each address that reported its device type. The form's load event hides the main form,
''' sets MainForm.SearchDevice and starts the scan. Each tick reads the answer to the previous
''' request through the shared deviceispresent and ric_type_device, then sends the next request.
''' When the scan ends, tmrClose restores the main form, saves the list and closes this form.
''' </summary>
Public Class SearchForm

    Public Shared search_index As Byte
    Public Shared ric_type_device As Byte
    Public Shared deviceispresent As Boolean
    Public Shared device_name As String
    Public Shared value_device_found As Byte

    Private Sub SearchForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This interval is the gap between requests, and so the time each slave has to answer
        ' before its flag is read.
        tmrSearchDelay.Interval = My.Settings.delay_operation
        lblComValue.Text = My.Settings.COM_port_imp
        lblValueVel.Text = My.Settings.Bits_imp
        lblMasterAddrValue.Text = My.Settings.Addr_master_imp
        MainForm.SearchDevice = True
        Utility_class.Mainform_show(False)
        Me.Activate()
        Utility_class.write_eventlog("Avviata scansione device BeldeRo")
        search_device()
    End Sub

    Public Sub search_device()
        search_index = 1
        tmrSearchDelay.Start()
    End Sub

    Private Sub tmrSearchDelay_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrSearchDelay.Tick
        tmrSearchDelay.Stop()

        ' On the first tick no request has been sent yet, so the tick only resets the list and the
        ' count.
        If search_index = 1 Then
            MainForm.lstDevice.Items.Clear()
            value_device_found = 0
        ElseIf deviceispresent Then
            value_device_found += 1
            device_name = CStr(search_index - 1) & " " & Utility_class.decode_type_device(ric_type_device)
            MainForm.lstDevice.Items.Add(device_name)
        End If

        lblValueDisRiv.Text = value_device_found

        ' The last request goes to 254; the tick at 255 only records that answer and then
        ' finishes.
        If search_index < 255 Then
            ' Only this line clears the flag, so a true value from the previous address is not
            ' carried over.
            deviceispresent = False                                                 'Resetta i valori
            MainForm.Active_address = search_index                                  'Indirizzo slave attivo            
            Call Utility_class.code_packet_to_send(search_index, &H1, 63, 0)       'Richiesta trasmissione del tipo di slave
            prgOperation.Value = search_index                                       'Aggiorna la progress bar
            lblIndex.Text = search_index & "/254"
            search_index += 1
            tmrSearchDelay.Start()
        Else
            lblIndex.Text = "Ricerca completata"
            tmrClose.Start()
        End If
    End Sub

    Public Shared Sub save_new_device_list()
        If My.Settings.SaveDeviceList Then
            'Salva la nuova lista dei device appena rilevati
            Dim listDevice As IO.StreamWriter = IO.File.CreateText(MainForm.listDevice_file)
            'Controlla se è presente almeno una voce
            If MainForm.lstDevice.Items.Count <> Nothing Then
                ' A Byte counter is enough because at most 254 devices can be added.
                Dim i As Byte
                For i = 0 To (MainForm.lstDevice.Items.Count - 1)               'Il count è riferito al numero dei device trovati
                    listDevice.WriteLine(MainForm.lstDevice.Items(i))           'Scrive il nuovo elemento nella lista
                Next i
            End If
            listDevice.Close()                                                  'Chiude il file
        End If
    End Sub

    Private Sub tmrClose_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrClose.Tick
        tmrClose.Stop()
        tmrSearchDelay.Stop()
        MainForm.lblDisFoundValue.Text = value_device_found
        save_new_device_list()
        MainForm.timeout_data.Stop()
        MainForm.SearchDevice = False
        Utility_class.write_eventlog("Scansione device BeldeRo terminata, sono stati trovati " & value_device_found & " dispositivi nel bus")
        Utility_class.Mainform_show(True)
        Me.Close()
    End Sub
End Class
