' Declares the designer-generated half of a Windows Forms form. It holds the control fields, a
' block of Shared state about packets, addresses, sensor values and counters, a serial port, and
' TCP listener, client and stream fields. Because the state fields are Shared, every instance of
' the form reads and writes one common copy. Construction runs the field initializers, including
' the RTS delay conversions and the serial port creation, before the constructor body calls
' InitializeComponent. Dispose releases the component container before handing off to the base
' form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    'Richiesta del Designer di Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets handlers declared with Handles elsewhere in this partial class attach
    ''' to each control. Assigning a new object to one of these fields unhooks the handlers from the
    ''' old object and hooks them to the new one.
    ''' </summary>
    Friend WithEvents btnAdcLast As System.Windows.Forms.Button
    Friend WithEvents btnAdcRic As System.Windows.Forms.Button
    Friend WithEvents lblAdc As System.Windows.Forms.Label
    Friend WithEvents txtAdcVal As System.Windows.Forms.TextBox
    Friend WithEvents btnAdcAc As System.Windows.Forms.Button
    Friend WithEvents TabTemp As System.Windows.Forms.TabPage
    Friend WithEvents lblC As System.Windows.Forms.Label
    Friend WithEvents btnTempLast As System.Windows.Forms.Button
    Friend WithEvents btnTempRic As System.Windows.Forms.Button
    Friend WithEvents txtTemp As System.Windows.Forms.TextBox
    Friend WithEvents lblTemp As System.Windows.Forms.Label
    Friend WithEvents btnTemp As System.Windows.Forms.Button
    Friend WithEvents TabCamera As System.Windows.Forms.TabPage
    Friend WithEvents grpCameraPosMem As System.Windows.Forms.GroupBox
    Friend WithEvents btnRecallCameraPos As System.Windows.Forms.Button
    Friend WithEvents btnSaveCameraPos As System.Windows.Forms.Button
    Friend WithEvents nupCameraMemIndex As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblCameraMemIndex As System.Windows.Forms.Label
    Friend WithEvents grpCameraImp As System.Windows.Forms.GroupBox
    Friend WithEvents btnWriteImpCamera As System.Windows.Forms.Button
    Friend WithEvents btnReadImpCamera As System.Windows.Forms.Button
    Friend WithEvents chkCameraAutoSave As System.Windows.Forms.CheckBox
    Friend WithEvents chkCameraMotorFree As System.Windows.Forms.CheckBox
    Friend WithEvents chkCameraSearchHome As System.Windows.Forms.CheckBox
    Friend WithEvents grpIncMoveMotor As System.Windows.Forms.GroupBox
    Friend WithEvents btnMotorIncNeg As System.Windows.Forms.Button
    Friend WithEvents btnMotorIncPos As System.Windows.Forms.Button
    Friend WithEvents lblStepMotorInc As System.Windows.Forms.Label
    Friend WithEvents nupIncPosMotor As System.Windows.Forms.NumericUpDown
    Friend WithEvents grpAbsMoveMotor As System.Windows.Forms.GroupBox
    Friend WithEvents btnMotorAcq As System.Windows.Forms.Button
    Friend WithEvents btnImpPosAbs As System.Windows.Forms.Button
    Friend WithEvents lblMotorAbsPos As System.Windows.Forms.Label
    Friend WithEvents nupAbsPosMotor As System.Windows.Forms.NumericUpDown
    Friend WithEvents AttivitàBroadcastToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConversioneSensoriToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InvioDataOraToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatisticheToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VisualizzaLogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CancellaLogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ' dati di stato
    Public Shared timeout_presence_ok As Boolean
    ''' <summary>
    ''' These Shared fields exist once for the whole application, not once per form, so a second
    ''' MainForm instance would overwrite the same values.
    ''' </summary>
    Public Shared temp_value As Byte
    Public Shared temp_sign As Byte
    Public Shared temp_decoded As Single
    Public Shared byte_low_ok As Boolean
    Public Shared byte_hi_ok As Boolean
    Public Shared data_ok As Boolean
    Public Shared inp_value As Byte
    Public Shared out_value As Byte
    Public Shared out_w_value As Byte
    Public Shared out_impCamera_value As Byte
    ''' <summary>
    ''' A 10-bit reading ranges from 0 to 1023, which exceeds a Byte, so this value uses Integer
    ''' while its neighbours are Byte.
    ''' </summary>
    Public Shared adc_value As Integer '10 bits value spitted in 2 bytes
    Public Shared imp_value_1 As Byte, imp_value_2 As Byte

    Public Shared ProgramAddress As Boolean 'True = addressing mode
    Public Shared SearchDevice As Boolean 'True = searching for any device
    Public Shared Active_address As Byte      'Active address of the slave

    Public Shared correct_packet_data As Boolean
    Public Shared packet_address As Byte
    Public Shared packet_type As Byte
    Public Shared Packet_data1 As Byte
    Public Shared packet_data2 As Byte
    Public Shared data_timeout_type As Byte
    Public Shared error_code As Byte
    Public Shared correct_activation As Boolean
    Public Shared last_selected_item As String  'Last selected item in the listboxdevice

    Public Shared address_slave_test As Byte  'Active address test on the slave

    ''' <summary>
    ''' Long gives 64-bit counters, shared like the rest of this block.
    ''' </summary>
    Public Shared correct_packet_count As Long
    Public Shared error_packet_count As Long
    Public Shared operation_count As Long

    Public sending As Boolean
    Private send_step As Byte
    ''' <summary>
    ''' CByte throws OverflowException if the setting lies outside 0 to 255 and rounds fractional
    ''' values to the nearest even integer. A failure in this initializer aborts construction of the
    ''' form before InitializeComponent runs.
    ''' </summary>
    Private rts_on_delay As Byte = CByte(My.Settings.delay_RTS_on)
    Private rts_off_delay As Byte = CByte(My.Settings.delay_RTS_off)
    Private btnClosePress As Boolean = False
    Public Shared auto_mode As Boolean
    Public Shared tcp_net_connected As Boolean
    Public Shared mask_mode As Short
    Public Shared mask As Byte

    Private net_wait As System.Net.Sockets.TcpListener
    Private net_client As System.Net.Sockets.TcpClient
    Private net_stream As System.Net.Sockets.NetworkStream
    ''' <summary>
    ''' The array stays Nothing until something assigns it, so code must check for Nothing before
    ''' indexing it. The same line also declares last_timeout_type as a Shared Byte.
    ''' </summary>
    Public Shared last_data_send As Byte(), last_timeout_type As Byte

    ''' <summary>
    ''' The port is created with default settings when the form is constructed. WithEvents allows
    ''' its events to be handled through Handles clauses.
    ''' </summary>
    Public WithEvents serialPort As New System.IO.Ports.SerialPort

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes the base Dispose run even if disposing the container throws.
        Try
            ' When disposing is False (the finalizer path), managed components are left alone.
            ' components stays Nothing when the designer created no container-owned components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
