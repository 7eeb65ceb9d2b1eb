Imports System.IO

''' <summary>The manual jobs on the bus, through the serial port stand-in and its devices.</summary>
<TestFixture, Order(3)>
Public Class BusTests
    ''' <summary>
    ''' Gives one character per box, in the order given, "1" for checked; box 1 comes first, so bit
    ''' 0 of a value is the leftmost character.
    ''' </summary>
    Private Shared Function Checked(ByVal ParamArray boxes As CheckBox()) As String
        Return String.Join("", boxes.Select(Function(b) If(b.Checked, "1", "0")))
    End Function

    Private Shared Function Outputs() As String
        Return Checked(Main.chkOutVal1, Main.chkOutVal2, Main.chkOutVal3, Main.chkOutVal4, Main.chkOutVal5, Main.chkOutVal6, Main.chkOutVal7, Main.chkOutVal8)
    End Function

    Private Shared Sub WriteOutputs(ByVal value As Integer)
        Dim boxes As CheckBox() = {Main.chkOutVal1, Main.chkOutVal2, Main.chkOutVal3, Main.chkOutVal4, Main.chkOutVal5, Main.chkOutVal6, Main.chkOutVal7, Main.chkOutVal8}
        For bit As Integer = 0 To 7
            ' Box n + 1 takes bit n: &H82 checks boxes 2 and 8.
            boxes(bit).Checked = (value And (1 << bit)) <> 0
        Next
        Click(Main.btnOut)
    End Sub

    <Test, Order(1)>
    Public Sub Com_port_closes_and_opens_from_the_menu()
        Assert.IsTrue(Main.serialPort.IsOpen, "AutoOpenCom opens it at the start")
        ' The answer of device 2 arrives while the window is busy, and the port is closed before it is handled.
        code_packet_to_send(2, 1, 63, 0)
        Threading.Thread.Sleep(200)
        Main.ChiudiPortaCOMToolStripMenuItem.PerformClick()
        Assert.AreEqual("Porta COM chiusa.", Main.lblStatus.Text)
        ' The assertion comes after Pump so that it also covers the handling of the answer
        ' received before the close.
        Pump(100)
        Assert.IsFalse(Main.serialPort.IsOpen)
        Main.btnScan.PerformClick()
        Assert.AreEqual("Impossibile eseguire scansione device, porta COM chiusa!", Main.lblStatus.Text)
        Main.ApriPortaCOMToolStripMenuItem.PerformClick()
        Assert.IsTrue(Main.serialPort.IsOpen)
        Assert.AreEqual("Porta COM aperta correttamente.", Main.lblStatus.Text)
    End Sub

    <Test, Order(2)>
    Public Sub Scan_lists_the_devices_and_saves_the_list()
        Main.btnScan.PerformClick()
        WaitFor(Function() Not MainForm.SearchDevice AndAlso Main.Visible, "the end of the scan", 40000)
        ' Unicast requests skip the stub's device at address 0, so only the four addressed devices
        ' answer the scan.
        Dim expected As String() = {"2 I/O device", "3 Multi I/O device", "4 Temperature sensor", "5 PAN camera control"}
        CollectionAssert.AreEqual(expected, Main.lstDevice.Items.Cast(Of String).ToArray())
        Assert.AreEqual("4", Main.lblDisFoundValue.Text)
        CollectionAssert.AreEqual(expected, File.ReadAllLines(MainForm.listDevice_file))
    End Sub

    <Test, Order(3)>
    Public Sub Connect_opens_the_tab_of_the_device()
        Connect("2 I/O device")
        Assert.AreEqual("Connesso con device", Main.lblStatus.Text)
        Assert.AreSame(Main.TabIO, Main.TabControl.SelectedTab)
        Assert.IsTrue(Main.grpIn.Enabled AndAlso Main.grpOut.Enabled)
        Assert.IsFalse(Main.grpAdc.Enabled)
        Connect("4 Temperature sensor")
        Assert.AreSame(Main.TabTemp, Main.TabControl.SelectedTab)
        Assert.IsTrue(Main.grpTemp.Enabled)
        Assert.IsFalse(Main.grpIn.Enabled)
    End Sub

    <Test, Order(4)>
    Public Sub Outputs_written_are_read_back()
        Connect("2 I/O device")
        WriteOutputs(&H5)
        WriteOutputs(0)
        Assert.AreEqual("00000000", Outputs())
        WriteOutputs(&H5)
        Main.chkOutVal1.Checked = False
        Main.chkOutVal3.Checked = False
        ' The device still holds 5 (bits 0 and 2), so reading it back checks boxes 1 and 3 again:
        ' "10100000".
        Click(Main.btnInout)
        Assert.AreEqual("10100000", Outputs())
    End Sub

    <Test, Order(5)>
    Public Sub Inputs_show_the_outputs_wired_to_them()
        Connect("2 I/O device")
        ' The stub copies each written output byte onto the inputs, so &H82 (bits 1 and 7) reads
        ' back as boxes 2 and 8.
        WriteOutputs(&H82)
        Click(Main.inp_btn)
        Assert.AreEqual("01000001", Checked(Main.chkInVal1, Main.chkInVal2, Main.chkInVal3, Main.chkInVal4, Main.chkInVal5, Main.chkInVal6, Main.chkInVal7, Main.chkInVal8))
    End Sub

    <Test, Order(6)>
    Public Sub Registers_HL_latch_the_edges_and_reset_apart()
        Connect("2 I/O device")
        ' Writing outputs 0 first makes the inputs 0, so that after the reset only the edges of
        ' the two writes below are latched.
        WriteOutputs(0)
        Click(Main.btnRegHL)
        Dim reg As Registri_HL = Program.MyProject.Forms.Registri_HL
        Assert.IsTrue(reg.Visible)
        Dim box As New MessageBoxAnswer(DialogResult.OK)
        Click(reg.btnResetHL)
        Assert.AreEqual("Reset effettuato.", box.Answered())
        ' Traced in the stub: writing 6 over inputs 0 latches H = 6 And Not 0 = 6; writing 2 over
        ' inputs 6 adds 2 And Not 6 = 0 to H and latches L = 6 And Not 2 = 4. H = 6 is boxes 2 and
        ' 3, and L = 4 is box 3.
        WriteOutputs(&H6)
        WriteOutputs(&H2)
        Click(reg.btnUpdate)
        Dim h As Func(Of String) = Function() Checked(reg.chkRegH1, reg.chkRegH2, reg.chkRegH3, reg.chkRegH4, reg.chkRegH5, reg.chkRegH6, reg.chkRegH7, reg.chkRegH8)
        Dim l As Func(Of String) = Function() Checked(reg.chkRegL1, reg.chkRegL2, reg.chkRegL3, reg.chkRegL4, reg.chkRegL5, reg.chkRegL6, reg.chkRegL7, reg.chkRegL8)
        Assert.AreEqual("01100000", h())
        Assert.AreEqual("00100000", l())
        box = New MessageBoxAnswer(DialogResult.OK)
        Click(reg.btnReset_L)
        box.Answered()
        ' The update after the L reset arrives later, hence the wait; H keeps its latched edges.
        WaitFor(Function() l() = "00000000", "the update after the reset")
        Assert.AreEqual("01100000", h())
        reg.btnChiudi.PerformClick()
    End Sub

    <Test, Order(7)>
    Public Sub Pulse_outputs_are_written_after_confirmation_and_read_back()
        Connect("2 I/O device")
        Click(Main.btnOutImp)
        Dim imp As OutImp = Program.MyProject.Forms.OutImp
        Assert.IsTrue(imp.Visible)
        imp.chkPulOut2.Checked = True
        imp.nupDelay.Value = 7
        Dim confirm As New MessageBoxAnswer(DialogResult.Yes)
        imp.btnOk.PerformClick()
        confirm.Answered()
        Dim done As New MessageBoxAnswer(DialogResult.OK)
        Assert.AreEqual("Nuovo valore registro scritto correttamente.", done.Answered())
        WaitFor(Function() Not imp.Visible, "OutImp to close")
        Click(Main.btnOutImp)
        imp = Program.MyProject.Forms.OutImp
        Assert.IsTrue(imp.chkPulOut2.Checked AndAlso Not imp.chkPulOut1.Checked)
        ' The stub keeps the written pulse outputs and delay and returns them to a type 18
        ' request, so the reopened form shows them.
        Assert.AreEqual(7D, imp.nupDelay.Value)
        imp.btnExit.PerformClick()
    End Sub

    <Test, Order(8)>
    Public Sub Adc_is_received_only_after_an_acquisition()
        Connect("3 Multi I/O device")
        Assert.IsTrue(Main.grpAdc.Enabled)
        Click(Main.btnAdcRic)
        ' Before any acquisition, the stub's multi I/O device answers type 63 with code 3 instead
        ' of a value.
        Assert.AreEqual("Lettura senza richiesta di rilevazione dato sensore!", Main.lblStatus.Text)
        Click(Main.btnAdcAc)
        ' 564 is the stub's AdcSensor, sent as low byte 52 and high byte 2 (2 × 256 + 52).
        Assert.AreEqual("564", Main.txtAdcVal.Text)
        Main.txtAdcVal.Text = ""
        Click(Main.btnAdcLast)
        ' The last-value request (type 15) returns AdcLast without a new conversion, so the
        ' cleared box shows 564 again.
        Assert.AreEqual("564", Main.txtAdcVal.Text)
    End Sub

    <Test, Order(9)>
    Public Sub Temperature_is_acquired_and_received_in_degrees()
        Connect("4 Temperature sensor")
        Click(Main.btnTemp)
        Assert.AreEqual("Conversione temperatura iniziata", Main.lblStatus.Text)
        Click(Main.btnTempRic)
        ' The stub sends 21.5 as 43 half degrees; Str builds the expected text with the leading
        ' space it gives a positive number.
        Assert.AreEqual(Str(21.5), Main.txtTemp.Text)
        BusDevices.Devices.Find(Function(d) d.Address = 4).TemperatureSensor = -3.5
        ' The stub sends −3.5 as −7 half degrees: low byte Not 7 And &HFF = &HF8, and high byte
        ' &HFF.
        Click(Main.btnTemp)
        Click(Main.btnTempRic)
        Assert.AreEqual(Str(-3.5), Main.txtTemp.Text)
        Click(Main.btnTempLast)
        Assert.AreEqual(Str(-3.5), Main.txtTemp.Text)
    End Sub

    <Test, Order(10)>
    Public Sub Camera_moves_keeps_its_flags_and_positions()
        Connect("5 PAN camera control")
        Main.nupAbsPosMotor.Value = 200
        ' The stub's camera stores the position on a type 23 request and returns it on type 25.
        Click(Main.btnImpPosAbs)
        Main.nupAbsPosMotor.Value = 0
        Click(Main.btnMotorAcq)
        Assert.AreEqual(200D, Main.nupAbsPosMotor.Value)
        Main.nupIncPosMotor.Value = 100
        ' 200 + 100 = 300 is past 255, so the stub answers error 7 and keeps 200; the negative
        ' step then gives 100.
        Click(Main.btnMotorIncPos)
        Assert.AreEqual("Valore motore fuori range!", Main.lblStatus.Text)
        Click(Main.btnMotorIncNeg)
        Click(Main.btnMotorAcq)
        Assert.AreEqual(100D, Main.nupAbsPosMotor.Value)
        Main.nupCameraMemIndex.Value = 3
        ' Index 3 of the stub's camera memory stores 100; position 10 is then set, and the recall
        ' restores 100 from index 3.
        Click(Main.btnSaveCameraPos)
        Main.nupAbsPosMotor.Value = 10
        Click(Main.btnImpPosAbs)
        Click(Main.btnRecallCameraPos)
        Click(Main.btnMotorAcq)
        Assert.AreEqual(100D, Main.nupAbsPosMotor.Value)
        Main.chkCameraMotorFree.Checked = True
        Main.chkCameraAutoSave.Checked = True
        Click(Main.btnWriteImpCamera)
        Main.chkCameraMotorFree.Checked = False
        Main.chkCameraAutoSave.Checked = False
        Click(Main.btnReadImpCamera)
        ' The flags are written with data1 = 2 and read with data1 = 1; the boxes cleared before
        ' the read are checked again from the stored flags.
        Assert.AreEqual("011", Checked(Main.chkCameraSearchHome, Main.chkCameraMotorFree, Main.chkCameraAutoSave))
    End Sub

    <Test, Order(11)>
    Public Sub Date_and_time_broadcast_ends_with_the_year_high_bits_and_leap_position()
        Main.InvioDataOraToolStripMenuItem.PerformClick()
        Dim year As Integer = Date.Now.Year
        ' Byte 3 is the type byte, 59 × 4, with no flag bit, because neither data byte is 0.
        Assert.AreEqual(59 * 4, Utility_class.data_to_send_compose(3))
        ' The first data byte is 7, the last clock field that the stub's devices accept (1 to 7).
        Assert.AreEqual(7, Utility_class.data_to_send_compose(4))
        ' The second data byte holds year >> 8 in its low bits and the year's remainder by 4 in
        ' bits 6 and 7; it is nonzero for any year from 256 on.
        Assert.AreEqual((year >> 8) Or (year - (year \ 4) * 4) * 64, Utility_class.data_to_send_compose(5))
    End Sub

    <Test, Order(12)>
    Public Sub An_unanswered_request_is_sent_twice_then_counted_as_an_error()
        Connect("2 I/O device")
        Main.lstDevice.Items.Add("9 I/O device")
        Dim operations As Long = MainForm.operation_count
        Dim errors As Long = MainForm.error_packet_count
        ' Address 9 gets no answer from the stub, so the request is sent twice, which counts as
        ' two operations and one error.
        Connect("9 I/O device")
        Assert.AreEqual(operations + 2, MainForm.operation_count)
        Assert.AreEqual(errors + 1, MainForm.error_packet_count)
        ' The connection failed, so Disconnect and the outputs stay disabled.
        Assert.IsFalse(Main.btnDisconnect.Enabled)
        Assert.IsFalse(Main.grpOut.Enabled)
        Main.lstDevice.Items.Remove("9 I/O device")
    End Sub

    <Test, Order(13)>
    Public Sub Address_setup_gives_a_free_address_and_refuses_the_others()
        Main.SetupIndirizziToolStripMenuItem.PerformClick()
        Dim setup As Adr_setup = Program.MyProject.Forms.Adr_setup
        Assert.IsTrue(setup.Visible)
        Dim box As New MessageBoxAnswer(DialogResult.OK)
        ' The three attempts run in order: 1 is refused as the master's address, 3 is refused
        ' because the stub's multi I/O device answers at 3, and 6 is free.
        setup.nupAddr.Value = 1
        setup.btnAss.PerformClick()
        StringAssert.StartsWith("L'indirizzo del dispositivo master coincide", box.Answered())
        box = New MessageBoxAnswer(DialogResult.OK)
        setup.nupAddr.Value = 3
        setup.btnAss.PerformClick()
        StringAssert.StartsWith("Un altro device nel bus ha lo stesso indirizzo", box.Answered())
        WaitFor(Function() setup.btnAss.Enabled, "the end of the procedure")
        box = New MessageBoxAnswer(DialogResult.OK)
        setup.nupAddr.Value = 6
        setup.btnAss.PerformClick()
        ' The stub's type 60 broadcast gives the new address to its device at address 0 and
        ' answers; after that no device has address 0, so a second setup would get no answer.
        StringAssert.StartsWith("Indirizzi correttamente programmati", box.Answered())
        setup.btnFine.PerformClick()
        Main.btnScan.PerformClick()
        WaitFor(Function() Not MainForm.SearchDevice AndAlso Main.Visible, "the end of the scan", 40000)
        CollectionAssert.Contains(Main.lstDevice.Items, "6 I/O device")
        ' The scan now finds five devices, the formerly unaddressed one among them at address 6.
        Assert.AreEqual("5", Main.lblDisFoundValue.Text)
    End Sub
End Class
