Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.grpManual = New System.Windows.Forms.GroupBox
        Me.TabControl = New System.Windows.Forms.TabControl
        Me.TabIO = New System.Windows.Forms.TabPage
        Me.grpOut = New System.Windows.Forms.GroupBox
        Me.chkOutVal7 = New System.Windows.Forms.CheckBox
        Me.chkOutVal8 = New System.Windows.Forms.CheckBox
        Me.chkOutVal6 = New System.Windows.Forms.CheckBox
        Me.chkOutVal5 = New System.Windows.Forms.CheckBox
        Me.chkOutVal4 = New System.Windows.Forms.CheckBox
        Me.chkOutVal3 = New System.Windows.Forms.CheckBox
        Me.chkOutVal2 = New System.Windows.Forms.CheckBox
        Me.chkOutVal1 = New System.Windows.Forms.CheckBox
        Me.btnOutImp = New System.Windows.Forms.Button
        Me.btnOut = New System.Windows.Forms.Button
        Me.btnInout = New System.Windows.Forms.Button
        Me.grpIn = New System.Windows.Forms.GroupBox
        Me.chkInVal7 = New System.Windows.Forms.CheckBox
        Me.chkInVal8 = New System.Windows.Forms.CheckBox
        Me.chkInVal6 = New System.Windows.Forms.CheckBox
        Me.chkInVal5 = New System.Windows.Forms.CheckBox
        Me.chkInVal4 = New System.Windows.Forms.CheckBox
        Me.chkInVal3 = New System.Windows.Forms.CheckBox
        Me.chkInVal2 = New System.Windows.Forms.CheckBox
        Me.chkInVal1 = New System.Windows.Forms.CheckBox
        Me.btnRegHL = New System.Windows.Forms.Button
        Me.inp_btn = New System.Windows.Forms.Button
        Me.grpAdc = New System.Windows.Forms.GroupBox
        Me.btnAdcLast = New System.Windows.Forms.Button
        Me.btnAdcRic = New System.Windows.Forms.Button
        Me.lblAdc = New System.Windows.Forms.Label
        Me.txtAdcVal = New System.Windows.Forms.TextBox
        Me.btnAdcAc = New System.Windows.Forms.Button
        Me.TabTemp = New System.Windows.Forms.TabPage
        Me.grpTemp = New System.Windows.Forms.GroupBox
        Me.lblC = New System.Windows.Forms.Label
        Me.btnTempLast = New System.Windows.Forms.Button
        Me.btnTempRic = New System.Windows.Forms.Button
        Me.txtTemp = New System.Windows.Forms.TextBox
        Me.lblTemp = New System.Windows.Forms.Label
        Me.btnTemp = New System.Windows.Forms.Button
        Me.TabCamera = New System.Windows.Forms.TabPage
        Me.grpCameraPosMem = New System.Windows.Forms.GroupBox
        Me.btnRecallCameraPos = New System.Windows.Forms.Button
        Me.btnSaveCameraPos = New System.Windows.Forms.Button
        Me.nupCameraMemIndex = New System.Windows.Forms.NumericUpDown
        Me.lblCameraMemIndex = New System.Windows.Forms.Label
        Me.grpCameraImp = New System.Windows.Forms.GroupBox
        Me.btnWriteImpCamera = New System.Windows.Forms.Button
        Me.btnReadImpCamera = New System.Windows.Forms.Button
        Me.chkCameraAutoSave = New System.Windows.Forms.CheckBox
        Me.chkCameraMotorFree = New System.Windows.Forms.CheckBox
        Me.chkCameraSearchHome = New System.Windows.Forms.CheckBox
        Me.grpIncMoveMotor = New System.Windows.Forms.GroupBox
        Me.btnMotorIncNeg = New System.Windows.Forms.Button
        Me.btnMotorIncPos = New System.Windows.Forms.Button
        Me.lblStepMotorInc = New System.Windows.Forms.Label
        Me.nupIncPosMotor = New System.Windows.Forms.NumericUpDown
        Me.grpAbsMoveMotor = New System.Windows.Forms.GroupBox
        Me.btnMotorAcq = New System.Windows.Forms.Button
        Me.btnImpPosAbs = New System.Windows.Forms.Button
        Me.lblMotorAbsPos = New System.Windows.Forms.Label
        Me.nupAbsPosMotor = New System.Windows.Forms.NumericUpDown
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.lblDisFoundValue = New System.Windows.Forms.Label
        Me.lblDisFound = New System.Windows.Forms.Label
        Me.btnDisconnect = New System.Windows.Forms.Button
        Me.btnScan = New System.Windows.Forms.Button
        Me.lstDevice = New System.Windows.Forms.ListBox
        Me.lblMaster = New System.Windows.Forms.Label
        Me.lblCom = New System.Windows.Forms.Label
        Me.lblMst = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.statusBar = New System.Windows.Forms.StatusStrip
        Me.lblStatus = New System.Windows.Forms.ToolStripStatusLabel
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.ModalitàToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AutomaticaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ManualeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AttivitàBroadcastToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ConversioneSensoriToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InvioDataOraToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InformazioniAttivitàToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StatisticheToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VisualizzaLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CancellaLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GestioneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ApriPortaCOMToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ChiudiPortaCOMToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetupIndirizziToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ImpostazioniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MinimizzaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EsciToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.InformazioniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.grpAuto = New System.Windows.Forms.GroupBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.btnAutoDisconnect = New System.Windows.Forms.Button
        Me.lblTCPPort = New System.Windows.Forms.Label
        Me.lblTcpPortText = New System.Windows.Forms.Label
        Me.txtAutoStatus = New System.Windows.Forms.TextBox
        Me.lblAutoStatus = New System.Windows.Forms.Label
        Me.tmr_net_data = New System.Windows.Forms.Timer(Me.components)
        Me.tmr_net_connection = New System.Windows.Forms.Timer(Me.components)
        Me.tmr_net_status = New System.Windows.Forms.Timer(Me.components)
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.grpDataBus = New System.Windows.Forms.GroupBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.Delay_ReRequest = New System.Windows.Forms.Timer(Me.components)
        Me.timeout_data = New System.Windows.Forms.Timer(Me.components)
        Me.tmrRoutine = New System.Windows.Forms.Timer(Me.components)
        Me.grpManual.SuspendLayout()
        Me.TabControl.SuspendLayout()
        Me.TabIO.SuspendLayout()
        Me.grpOut.SuspendLayout()
        Me.grpIn.SuspendLayout()
        Me.grpAdc.SuspendLayout()
        Me.TabTemp.SuspendLayout()
        Me.grpTemp.SuspendLayout()
        Me.TabCamera.SuspendLayout()
        Me.grpCameraPosMem.SuspendLayout()
        CType(Me.nupCameraMemIndex, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpCameraImp.SuspendLayout()
        Me.grpIncMoveMotor.SuspendLayout()
        CType(Me.nupIncPosMotor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpAbsMoveMotor.SuspendLayout()
        CType(Me.nupAbsPosMotor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.statusBar.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.grpAuto.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpDataBus.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpManual
        '
        Me.grpManual.BackColor = System.Drawing.Color.Yellow
        Me.grpManual.Controls.Add(Me.TabControl)
        Me.grpManual.Controls.Add(Me.PictureBox2)
        Me.grpManual.Controls.Add(Me.lblDisFoundValue)
        Me.grpManual.Controls.Add(Me.lblDisFound)
        Me.grpManual.Controls.Add(Me.btnDisconnect)
        Me.grpManual.Controls.Add(Me.btnScan)
        Me.grpManual.Controls.Add(Me.lstDevice)
        Me.grpManual.Location = New System.Drawing.Point(12, 27)
        Me.grpManual.Name = "grpManual"
        Me.grpManual.Size = New System.Drawing.Size(722, 307)
        Me.grpManual.TabIndex = 23
        Me.grpManual.TabStop = False
        Me.grpManual.Text = "Comando manuale"
        '
        'TabControl
        '
        Me.TabControl.Controls.Add(Me.TabIO)
        Me.TabControl.Controls.Add(Me.TabTemp)
        Me.TabControl.Controls.Add(Me.TabCamera)
        Me.TabControl.Location = New System.Drawing.Point(225, 10)
        Me.TabControl.Multiline = True
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SelectedIndex = 0
        Me.TabControl.Size = New System.Drawing.Size(492, 291)
        Me.TabControl.TabIndex = 31
        '
        'TabIO
        '
        Me.TabIO.Controls.Add(Me.grpOut)
        Me.TabIO.Controls.Add(Me.grpIn)
        Me.TabIO.Controls.Add(Me.grpAdc)
        Me.TabIO.Location = New System.Drawing.Point(4, 22)
        Me.TabIO.Name = "TabIO"
        Me.TabIO.Padding = New System.Windows.Forms.Padding(3)
        Me.TabIO.Size = New System.Drawing.Size(484, 265)
        Me.TabIO.TabIndex = 0
        Me.TabIO.Text = "IN/OUT"
        Me.TabIO.UseVisualStyleBackColor = True
        '
        'grpOut
        '
        Me.grpOut.Controls.Add(Me.chkOutVal7)
        Me.grpOut.Controls.Add(Me.chkOutVal8)
        Me.grpOut.Controls.Add(Me.chkOutVal6)
        Me.grpOut.Controls.Add(Me.chkOutVal5)
        Me.grpOut.Controls.Add(Me.chkOutVal4)
        Me.grpOut.Controls.Add(Me.chkOutVal3)
        Me.grpOut.Controls.Add(Me.chkOutVal2)
        Me.grpOut.Controls.Add(Me.chkOutVal1)
        Me.grpOut.Controls.Add(Me.btnOutImp)
        Me.grpOut.Controls.Add(Me.btnOut)
        Me.grpOut.Controls.Add(Me.btnInout)
        Me.grpOut.Enabled = False
        Me.grpOut.Location = New System.Drawing.Point(6, 6)
        Me.grpOut.Name = "grpOut"
        Me.grpOut.Size = New System.Drawing.Size(472, 78)
        Me.grpOut.TabIndex = 24
        Me.grpOut.TabStop = False
        Me.grpOut.Text = "Output"
        '
        'chkOutVal7
        '
        Me.chkOutVal7.AutoSize = True
        Me.chkOutVal7.Location = New System.Drawing.Point(241, 19)
        Me.chkOutVal7.Name = "chkOutVal7"
        Me.chkOutVal7.Size = New System.Drawing.Size(32, 17)
        Me.chkOutVal7.TabIndex = 31
        Me.chkOutVal7.Text = "7"
        Me.chkOutVal7.UseVisualStyleBackColor = True
        '
        'chkOutVal8
        '
        Me.chkOutVal8.AutoSize = True
        Me.chkOutVal8.Location = New System.Drawing.Point(279, 19)
        Me.chkOutVal8.Name = "chkOutVal8"
        Me.chkOutVal8.Size = New System.Drawing.Size(32, 17)
        Me.chkOutVal8.TabIndex = 32
        Me.chkOutVal8.Text = "8"
        Me.chkOutVal8.UseVisualStyleBackColor = True
        '
        'chkOutVal6
        '
        Me.chkOutVal6.AutoSize = True
        Me.chkOutVal6.Location = New System.Drawing.Point(203, 19)
        Me.chkOutVal6.Name = "chkOutVal6"
        Me.chkOutVal6.Size = New System.Drawing.Size(32, 17)
        Me.chkOutVal6.TabIndex = 30
        Me.chkOutVal6.Text = "6"
        Me.chkOutVal6.UseVisualStyleBackColor = True
        '
        'chkOutVal5
        '
        Me.chkOutVal5.AutoSize = True
        Me.chkOutVal5.Location = New System.Drawing.Point(165, 19)
        Me.chkOutVal5.Name = "chkOutVal5"
        Me.chkOutVal5.Size = New System.Drawing.Size(32, 17)
        Me.chkOutVal5.TabIndex = 29
        Me.chkOutVal5.Text = "5"
        Me.chkOutVal5.UseVisualStyleBackColor = True
        '
        'chkOutVal4
        '
        Me.chkOutVal4.AutoSize = True
        Me.chkOutVal4.Location = New System.Drawing.Point(127, 19)
        Me.chkOutVal4.Name = "chkOutVal4"
        Me.chkOutVal4.Size = New System.Drawing.Size(32, 17)
        Me.chkOutVal4.TabIndex = 28
        Me.chkOutVal4.Text = "4"
        Me.chkOutVal4.UseVisualStyleBackColor = True
        '
        'chkOutVal3
        '
        Me.chkOutVal3.AutoSize = True
        Me.chkOutVal3.Location = New System.Drawing.Point(89, 19)
        Me.chkOutVal3.Name = "chkOutVal3"
        Me.chkOutVal3.Size = New System.Drawing.Size(32, 17)
        Me.chkOutVal3.TabIndex = 27
        Me.chkOutVal3.Text = "3"
        Me.chkOutVal3.UseVisualStyleBackColor = True
        '
        'chkOutVal2
        '
        Me.chkOutVal2.AutoSize = True
        Me.chkOutVal2.Location = New System.Drawing.Point(51, 19)
        Me.chkOutVal2.Name = "chkOutVal2"
        Me.chkOutVal2.Size = New System.Drawing.Size(32, 17)
        Me.chkOutVal2.TabIndex = 26
        Me.chkOutVal2.Text = "2"
        Me.chkOutVal2.UseVisualStyleBackColor = True
        '
        'chkOutVal1
        '
        Me.chkOutVal1.AutoSize = True
        Me.chkOutVal1.Location = New System.Drawing.Point(13, 19)
        Me.chkOutVal1.Name = "chkOutVal1"
        Me.chkOutVal1.Size = New System.Drawing.Size(32, 17)
        Me.chkOutVal1.TabIndex = 25
        Me.chkOutVal1.Text = "1"
        Me.chkOutVal1.UseVisualStyleBackColor = True
        '
        'btnOutImp
        '
        Me.btnOutImp.Location = New System.Drawing.Point(387, 15)
        Me.btnOutImp.Name = "btnOutImp"
        Me.btnOutImp.Size = New System.Drawing.Size(79, 22)
        Me.btnOutImp.TabIndex = 24
        Me.btnOutImp.Text = "Imposta uscite"
        Me.btnOutImp.UseVisualStyleBackColor = True
        '
        'btnOut
        '
        Me.btnOut.Location = New System.Drawing.Point(317, 15)
        Me.btnOut.Name = "btnOut"
        Me.btnOut.Size = New System.Drawing.Size(43, 22)
        Me.btnOut.TabIndex = 23
        Me.btnOut.Text = "OUT"
        Me.btnOut.UseVisualStyleBackColor = True
        '
        'btnInout
        '
        Me.btnInout.Location = New System.Drawing.Point(317, 43)
        Me.btnInout.Name = "btnInout"
        Me.btnInout.Size = New System.Drawing.Size(43, 22)
        Me.btnInout.TabIndex = 22
        Me.btnInout.Text = "IN"
        Me.btnInout.UseVisualStyleBackColor = True
        '
        'grpIn
        '
        Me.grpIn.Controls.Add(Me.chkInVal7)
        Me.grpIn.Controls.Add(Me.chkInVal8)
        Me.grpIn.Controls.Add(Me.chkInVal6)
        Me.grpIn.Controls.Add(Me.chkInVal5)
        Me.grpIn.Controls.Add(Me.chkInVal4)
        Me.grpIn.Controls.Add(Me.chkInVal3)
        Me.grpIn.Controls.Add(Me.chkInVal2)
        Me.grpIn.Controls.Add(Me.chkInVal1)
        Me.grpIn.Controls.Add(Me.btnRegHL)
        Me.grpIn.Controls.Add(Me.inp_btn)
        Me.grpIn.Enabled = False
        Me.grpIn.Location = New System.Drawing.Point(6, 90)
        Me.grpIn.Name = "grpIn"
        Me.grpIn.Size = New System.Drawing.Size(472, 47)
        Me.grpIn.TabIndex = 25
        Me.grpIn.TabStop = False
        Me.grpIn.Text = "Input"
        '
        'chkInVal7
        '
        Me.chkInVal7.AutoCheck = False
        Me.chkInVal7.AutoSize = True
        Me.chkInVal7.Location = New System.Drawing.Point(241, 17)
        Me.chkInVal7.Name = "chkInVal7"
        Me.chkInVal7.Size = New System.Drawing.Size(32, 17)
        Me.chkInVal7.TabIndex = 39
        Me.chkInVal7.Text = "7"
        Me.chkInVal7.UseVisualStyleBackColor = True
        '
        'chkInVal8
        '
        Me.chkInVal8.AutoCheck = False
        Me.chkInVal8.AutoSize = True
        Me.chkInVal8.Location = New System.Drawing.Point(279, 17)
        Me.chkInVal8.Name = "chkInVal8"
        Me.chkInVal8.Size = New System.Drawing.Size(32, 17)
        Me.chkInVal8.TabIndex = 40
        Me.chkInVal8.Text = "8"
        Me.chkInVal8.UseVisualStyleBackColor = True
        '
        'chkInVal6
        '
        Me.chkInVal6.AutoCheck = False
        Me.chkInVal6.AutoSize = True
        Me.chkInVal6.Location = New System.Drawing.Point(203, 17)
        Me.chkInVal6.Name = "chkInVal6"
        Me.chkInVal6.Size = New System.Drawing.Size(32, 17)
        Me.chkInVal6.TabIndex = 38
        Me.chkInVal6.Text = "6"
        Me.chkInVal6.UseVisualStyleBackColor = True
        '
        'chkInVal5
        '
        Me.chkInVal5.AutoCheck = False
        Me.chkInVal5.AutoSize = True
        Me.chkInVal5.Location = New System.Drawing.Point(165, 17)
        Me.chkInVal5.Name = "chkInVal5"
        Me.chkInVal5.Size = New System.Drawing.Size(32, 17)
        Me.chkInVal5.TabIndex = 37
        Me.chkInVal5.Text = "5"
        Me.chkInVal5.UseVisualStyleBackColor = True
        '
        'chkInVal4
        '
        Me.chkInVal4.AutoCheck = False
        Me.chkInVal4.AutoSize = True
        Me.chkInVal4.Location = New System.Drawing.Point(127, 17)
        Me.chkInVal4.Name = "chkInVal4"
        Me.chkInVal4.Size = New System.Drawing.Size(32, 17)
        Me.chkInVal4.TabIndex = 36
        Me.chkInVal4.Text = "4"
        Me.chkInVal4.UseVisualStyleBackColor = True
        '
        'chkInVal3
        '
        Me.chkInVal3.AutoCheck = False
        Me.chkInVal3.AutoSize = True
        Me.chkInVal3.Location = New System.Drawing.Point(89, 17)
        Me.chkInVal3.Name = "chkInVal3"
        Me.chkInVal3.Size = New System.Drawing.Size(32, 17)
        Me.chkInVal3.TabIndex = 35
        Me.chkInVal3.Text = "3"
        Me.chkInVal3.UseVisualStyleBackColor = True
        '
        'chkInVal2
        '
        Me.chkInVal2.AutoCheck = False
        Me.chkInVal2.AutoSize = True
        Me.chkInVal2.Location = New System.Drawing.Point(51, 17)
        Me.chkInVal2.Name = "chkInVal2"
        Me.chkInVal2.Size = New System.Drawing.Size(32, 17)
        Me.chkInVal2.TabIndex = 34
        Me.chkInVal2.Text = "2"
        Me.chkInVal2.UseVisualStyleBackColor = True
        '
        'chkInVal1
        '
        Me.chkInVal1.AutoCheck = False
        Me.chkInVal1.AutoSize = True
        Me.chkInVal1.Location = New System.Drawing.Point(13, 17)
        Me.chkInVal1.Name = "chkInVal1"
        Me.chkInVal1.Size = New System.Drawing.Size(32, 17)
        Me.chkInVal1.TabIndex = 33
        Me.chkInVal1.Text = "1"
        Me.chkInVal1.UseVisualStyleBackColor = True
        '
        'btnRegHL
        '
        Me.btnRegHL.Location = New System.Drawing.Point(387, 13)
        Me.btnRegHL.Name = "btnRegHL"
        Me.btnRegHL.Size = New System.Drawing.Size(79, 22)
        Me.btnRegHL.TabIndex = 28
        Me.btnRegHL.Text = "Registri H/L"
        Me.btnRegHL.UseVisualStyleBackColor = True
        '
        'inp_btn
        '
        Me.inp_btn.Location = New System.Drawing.Point(317, 12)
        Me.inp_btn.Name = "inp_btn"
        Me.inp_btn.Size = New System.Drawing.Size(38, 22)
        Me.inp_btn.TabIndex = 25
        Me.inp_btn.Text = "IN"
        Me.inp_btn.UseVisualStyleBackColor = True
        '
        'grpAdc
        '
        Me.grpAdc.Controls.Add(Me.btnAdcLast)
        Me.grpAdc.Controls.Add(Me.btnAdcRic)
        Me.grpAdc.Controls.Add(Me.lblAdc)
        Me.grpAdc.Controls.Add(Me.txtAdcVal)
        Me.grpAdc.Controls.Add(Me.btnAdcAc)
        Me.grpAdc.Enabled = False
        Me.grpAdc.Location = New System.Drawing.Point(6, 143)
        Me.grpAdc.Name = "grpAdc"
        Me.grpAdc.Size = New System.Drawing.Size(246, 113)
        Me.grpAdc.TabIndex = 28
        Me.grpAdc.TabStop = False
        Me.grpAdc.Text = "Adc"
        '
        'btnAdcLast
        '
        Me.btnAdcLast.Location = New System.Drawing.Point(13, 46)
        Me.btnAdcLast.Name = "btnAdcLast"
        Me.btnAdcLast.Size = New System.Drawing.Size(133, 22)
        Me.btnAdcLast.TabIndex = 29
        Me.btnAdcLast.Text = "Ultimo valore letto"
        Me.btnAdcLast.UseVisualStyleBackColor = True
        '
        'btnAdcRic
        '
        Me.btnAdcRic.Location = New System.Drawing.Point(13, 74)
        Me.btnAdcRic.Name = "btnAdcRic"
        Me.btnAdcRic.Size = New System.Drawing.Size(133, 22)
        Me.btnAdcRic.TabIndex = 28
        Me.btnAdcRic.Text = "Ricevi valore"
        Me.btnAdcRic.UseVisualStyleBackColor = True
        '
        'lblAdc
        '
        Me.lblAdc.AutoSize = True
        Me.lblAdc.Location = New System.Drawing.Point(155, 29)
        Me.lblAdc.Name = "lblAdc"
        Me.lblAdc.Size = New System.Drawing.Size(40, 13)
        Me.lblAdc.TabIndex = 27
        Me.lblAdc.Text = "Valore:"
        '
        'txtAdcVal
        '
        Me.txtAdcVal.Location = New System.Drawing.Point(158, 48)
        Me.txtAdcVal.Name = "txtAdcVal"
        Me.txtAdcVal.ReadOnly = True
        Me.txtAdcVal.Size = New System.Drawing.Size(53, 20)
        Me.txtAdcVal.TabIndex = 26
        '
        'btnAdcAc
        '
        Me.btnAdcAc.Location = New System.Drawing.Point(13, 18)
        Me.btnAdcAc.Name = "btnAdcAc"
        Me.btnAdcAc.Size = New System.Drawing.Size(133, 22)
        Me.btnAdcAc.TabIndex = 25
        Me.btnAdcAc.Text = "Acquisici valore"
        Me.btnAdcAc.UseVisualStyleBackColor = True
        '
        'TabTemp
        '
        Me.TabTemp.Controls.Add(Me.grpTemp)
        Me.TabTemp.Location = New System.Drawing.Point(4, 22)
        Me.TabTemp.Name = "TabTemp"
        Me.TabTemp.Padding = New System.Windows.Forms.Padding(3)
        Me.TabTemp.Size = New System.Drawing.Size(484, 265)
        Me.TabTemp.TabIndex = 1
        Me.TabTemp.Text = "Temperature sensor"
        Me.TabTemp.UseVisualStyleBackColor = True
        '
        'grpTemp
        '
        Me.grpTemp.Controls.Add(Me.lblC)
        Me.grpTemp.Controls.Add(Me.btnTempLast)
        Me.grpTemp.Controls.Add(Me.btnTempRic)
        Me.grpTemp.Controls.Add(Me.txtTemp)
        Me.grpTemp.Controls.Add(Me.lblTemp)
        Me.grpTemp.Controls.Add(Me.btnTemp)
        Me.grpTemp.Enabled = False
        Me.grpTemp.Location = New System.Drawing.Point(6, 6)
        Me.grpTemp.Name = "grpTemp"
        Me.grpTemp.Size = New System.Drawing.Size(235, 118)
        Me.grpTemp.TabIndex = 29
        Me.grpTemp.TabStop = False
        Me.grpTemp.Text = "Sensore temperatura"
        '
        'lblC
        '
        Me.lblC.AutoSize = True
        Me.lblC.Location = New System.Drawing.Point(212, 48)
        Me.lblC.Name = "lblC"
        Me.lblC.Size = New System.Drawing.Size(18, 13)
        Me.lblC.TabIndex = 10
        Me.lblC.Text = "°C"
        '
        'btnTempLast
        '
        Me.btnTempLast.Location = New System.Drawing.Point(13, 51)
        Me.btnTempLast.Name = "btnTempLast"
        Me.btnTempLast.Size = New System.Drawing.Size(133, 24)
        Me.btnTempLast.TabIndex = 9
        Me.btnTempLast.Text = "Ultima temperatura letta"
        Me.btnTempLast.UseVisualStyleBackColor = True
        '
        'btnTempRic
        '
        Me.btnTempRic.Location = New System.Drawing.Point(13, 81)
        Me.btnTempRic.Name = "btnTempRic"
        Me.btnTempRic.Size = New System.Drawing.Size(133, 24)
        Me.btnTempRic.TabIndex = 8
        Me.btnTempRic.Text = "Ricevi temperatura "
        Me.btnTempRic.UseVisualStyleBackColor = True
        '
        'txtTemp
        '
        Me.txtTemp.Location = New System.Drawing.Point(162, 45)
        Me.txtTemp.Name = "txtTemp"
        Me.txtTemp.ReadOnly = True
        Me.txtTemp.Size = New System.Drawing.Size(44, 20)
        Me.txtTemp.TabIndex = 6
        '
        'lblTemp
        '
        Me.lblTemp.AutoSize = True
        Me.lblTemp.Location = New System.Drawing.Point(159, 29)
        Me.lblTemp.Name = "lblTemp"
        Me.lblTemp.Size = New System.Drawing.Size(70, 13)
        Me.lblTemp.TabIndex = 5
        Me.lblTemp.Text = "Temperatura:"
        '
        'btnTemp
        '
        Me.btnTemp.Location = New System.Drawing.Point(13, 22)
        Me.btnTemp.Name = "btnTemp"
        Me.btnTemp.Size = New System.Drawing.Size(133, 23)
        Me.btnTemp.TabIndex = 4
        Me.btnTemp.Text = "Acquisisci temperatura"
        Me.btnTemp.UseVisualStyleBackColor = True
        '
        'TabCamera
        '
        Me.TabCamera.Controls.Add(Me.grpCameraPosMem)
        Me.TabCamera.Controls.Add(Me.grpCameraImp)
        Me.TabCamera.Controls.Add(Me.grpIncMoveMotor)
        Me.TabCamera.Controls.Add(Me.grpAbsMoveMotor)
        Me.TabCamera.Location = New System.Drawing.Point(4, 22)
        Me.TabCamera.Name = "TabCamera"
        Me.TabCamera.Padding = New System.Windows.Forms.Padding(3)
        Me.TabCamera.Size = New System.Drawing.Size(484, 265)
        Me.TabCamera.TabIndex = 2
        Me.TabCamera.Text = "Pan camera control"
        Me.TabCamera.UseVisualStyleBackColor = True
        '
        'grpCameraPosMem
        '
        Me.grpCameraPosMem.Controls.Add(Me.btnRecallCameraPos)
        Me.grpCameraPosMem.Controls.Add(Me.btnSaveCameraPos)
        Me.grpCameraPosMem.Controls.Add(Me.nupCameraMemIndex)
        Me.grpCameraPosMem.Controls.Add(Me.lblCameraMemIndex)
        Me.grpCameraPosMem.Location = New System.Drawing.Point(186, 132)
        Me.grpCameraPosMem.Name = "grpCameraPosMem"
        Me.grpCameraPosMem.Size = New System.Drawing.Size(213, 109)
        Me.grpCameraPosMem.TabIndex = 3
        Me.grpCameraPosMem.TabStop = False
        Me.grpCameraPosMem.Text = "Posizioni memorizzate"
        '
        'btnRecallCameraPos
        '
        Me.btnRecallCameraPos.Location = New System.Drawing.Point(17, 73)
        Me.btnRecallCameraPos.Name = "btnRecallCameraPos"
        Me.btnRecallCameraPos.Size = New System.Drawing.Size(117, 21)
        Me.btnRecallCameraPos.TabIndex = 3
        Me.btnRecallCameraPos.Text = "Recupera posizione"
        Me.btnRecallCameraPos.UseVisualStyleBackColor = True
        '
        'btnSaveCameraPos
        '
        Me.btnSaveCameraPos.Location = New System.Drawing.Point(17, 46)
        Me.btnSaveCameraPos.Name = "btnSaveCameraPos"
        Me.btnSaveCameraPos.Size = New System.Drawing.Size(117, 21)
        Me.btnSaveCameraPos.TabIndex = 2
        Me.btnSaveCameraPos.Text = "Salva posizione"
        Me.btnSaveCameraPos.UseVisualStyleBackColor = True
        '
        'nupCameraMemIndex
        '
        Me.nupCameraMemIndex.Location = New System.Drawing.Point(79, 20)
        Me.nupCameraMemIndex.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nupCameraMemIndex.Name = "nupCameraMemIndex"
        Me.nupCameraMemIndex.Size = New System.Drawing.Size(48, 20)
        Me.nupCameraMemIndex.TabIndex = 1
        '
        'lblCameraMemIndex
        '
        Me.lblCameraMemIndex.AutoSize = True
        Me.lblCameraMemIndex.Location = New System.Drawing.Point(14, 22)
        Me.lblCameraMemIndex.Name = "lblCameraMemIndex"
        Me.lblCameraMemIndex.Size = New System.Drawing.Size(59, 13)
        Me.lblCameraMemIndex.TabIndex = 0
        Me.lblCameraMemIndex.Text = "Locazione:"
        '
        'grpCameraImp
        '
        Me.grpCameraImp.Controls.Add(Me.btnWriteImpCamera)
        Me.grpCameraImp.Controls.Add(Me.btnReadImpCamera)
        Me.grpCameraImp.Controls.Add(Me.chkCameraAutoSave)
        Me.grpCameraImp.Controls.Add(Me.chkCameraMotorFree)
        Me.grpCameraImp.Controls.Add(Me.chkCameraSearchHome)
        Me.grpCameraImp.Location = New System.Drawing.Point(186, 6)
        Me.grpCameraImp.Name = "grpCameraImp"
        Me.grpCameraImp.Size = New System.Drawing.Size(214, 120)
        Me.grpCameraImp.TabIndex = 2
        Me.grpCameraImp.TabStop = False
        Me.grpCameraImp.Text = "Stato e impostazioni"
        '
        'btnWriteImpCamera
        '
        Me.btnWriteImpCamera.Location = New System.Drawing.Point(109, 89)
        Me.btnWriteImpCamera.Name = "btnWriteImpCamera"
        Me.btnWriteImpCamera.Size = New System.Drawing.Size(86, 21)
        Me.btnWriteImpCamera.TabIndex = 4
        Me.btnWriteImpCamera.Text = "Scrivi"
        Me.btnWriteImpCamera.UseVisualStyleBackColor = True
        '
        'btnReadImpCamera
        '
        Me.btnReadImpCamera.Location = New System.Drawing.Point(17, 89)
        Me.btnReadImpCamera.Name = "btnReadImpCamera"
        Me.btnReadImpCamera.Size = New System.Drawing.Size(86, 21)
        Me.btnReadImpCamera.TabIndex = 3
        Me.btnReadImpCamera.Text = "Leggi"
        Me.btnReadImpCamera.UseVisualStyleBackColor = True
        '
        'chkCameraAutoSave
        '
        Me.chkCameraAutoSave.AutoSize = True
        Me.chkCameraAutoSave.Location = New System.Drawing.Point(17, 66)
        Me.chkCameraAutoSave.Name = "chkCameraAutoSave"
        Me.chkCameraAutoSave.Size = New System.Drawing.Size(100, 17)
        Me.chkCameraAutoSave.TabIndex = 2
        Me.chkCameraAutoSave.Text = "Salva posizione"
        Me.chkCameraAutoSave.UseVisualStyleBackColor = True
        '
        'chkCameraMotorFree
        '
        Me.chkCameraMotorFree.AutoSize = True
        Me.chkCameraMotorFree.Location = New System.Drawing.Point(17, 43)
        Me.chkCameraMotorFree.Name = "chkCameraMotorFree"
        Me.chkCameraMotorFree.Size = New System.Drawing.Size(87, 17)
        Me.chkCameraMotorFree.TabIndex = 1
        Me.chkCameraMotorFree.Text = "Motore libero"
        Me.chkCameraMotorFree.UseVisualStyleBackColor = True
        '
        'chkCameraSearchHome
        '
        Me.chkCameraSearchHome.AutoSize = True
        Me.chkCameraSearchHome.Location = New System.Drawing.Point(17, 20)
        Me.chkCameraSearchHome.Name = "chkCameraSearchHome"
        Me.chkCameraSearchHome.Size = New System.Drawing.Size(89, 17)
        Me.chkCameraSearchHome.TabIndex = 0
        Me.chkCameraSearchHome.Text = "Search home"
        Me.chkCameraSearchHome.UseVisualStyleBackColor = True
        '
        'grpIncMoveMotor
        '
        Me.grpIncMoveMotor.Controls.Add(Me.btnMotorIncNeg)
        Me.grpIncMoveMotor.Controls.Add(Me.btnMotorIncPos)
        Me.grpIncMoveMotor.Controls.Add(Me.lblStepMotorInc)
        Me.grpIncMoveMotor.Controls.Add(Me.nupIncPosMotor)
        Me.grpIncMoveMotor.Location = New System.Drawing.Point(6, 132)
        Me.grpIncMoveMotor.Name = "grpIncMoveMotor"
        Me.grpIncMoveMotor.Size = New System.Drawing.Size(174, 109)
        Me.grpIncMoveMotor.TabIndex = 1
        Me.grpIncMoveMotor.TabStop = False
        Me.grpIncMoveMotor.Text = "Posizionamento incrementale"
        '
        'btnMotorIncNeg
        '
        Me.btnMotorIncNeg.Location = New System.Drawing.Point(102, 62)
        Me.btnMotorIncNeg.Name = "btnMotorIncNeg"
        Me.btnMotorIncNeg.Size = New System.Drawing.Size(49, 32)
        Me.btnMotorIncNeg.TabIndex = 3
        Me.btnMotorIncNeg.Text = "-"
        Me.btnMotorIncNeg.UseVisualStyleBackColor = True
        '
        'btnMotorIncPos
        '
        Me.btnMotorIncPos.Location = New System.Drawing.Point(47, 62)
        Me.btnMotorIncPos.Name = "btnMotorIncPos"
        Me.btnMotorIncPos.Size = New System.Drawing.Size(49, 32)
        Me.btnMotorIncPos.TabIndex = 2
        Me.btnMotorIncPos.Text = "+"
        Me.btnMotorIncPos.UseVisualStyleBackColor = True
        '
        'lblStepMotorInc
        '
        Me.lblStepMotorInc.AutoSize = True
        Me.lblStepMotorInc.Location = New System.Drawing.Point(65, 22)
        Me.lblStepMotorInc.Name = "lblStepMotorInc"
        Me.lblStepMotorInc.Size = New System.Drawing.Size(32, 13)
        Me.lblStepMotorInc.TabIndex = 1
        Me.lblStepMotorInc.Text = "Passi"
        '
        'nupIncPosMotor
        '
        Me.nupIncPosMotor.Location = New System.Drawing.Point(103, 20)
        Me.nupIncPosMotor.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nupIncPosMotor.Name = "nupIncPosMotor"
        Me.nupIncPosMotor.Size = New System.Drawing.Size(48, 20)
        Me.nupIncPosMotor.TabIndex = 0
        '
        'grpAbsMoveMotor
        '
        Me.grpAbsMoveMotor.Controls.Add(Me.btnMotorAcq)
        Me.grpAbsMoveMotor.Controls.Add(Me.btnImpPosAbs)
        Me.grpAbsMoveMotor.Controls.Add(Me.lblMotorAbsPos)
        Me.grpAbsMoveMotor.Controls.Add(Me.nupAbsPosMotor)
        Me.grpAbsMoveMotor.Location = New System.Drawing.Point(6, 6)
        Me.grpAbsMoveMotor.Name = "grpAbsMoveMotor"
        Me.grpAbsMoveMotor.Size = New System.Drawing.Size(174, 120)
        Me.grpAbsMoveMotor.TabIndex = 0
        Me.grpAbsMoveMotor.TabStop = False
        Me.grpAbsMoveMotor.Text = "Posizionamento assoluto"
        '
        'btnMotorAcq
        '
        Me.btnMotorAcq.Location = New System.Drawing.Point(6, 76)
        Me.btnMotorAcq.Name = "btnMotorAcq"
        Me.btnMotorAcq.Size = New System.Drawing.Size(145, 21)
        Me.btnMotorAcq.TabIndex = 3
        Me.btnMotorAcq.Text = "Preleva"
        Me.btnMotorAcq.UseVisualStyleBackColor = True
        '
        'btnImpPosAbs
        '
        Me.btnImpPosAbs.Location = New System.Drawing.Point(6, 49)
        Me.btnImpPosAbs.Name = "btnImpPosAbs"
        Me.btnImpPosAbs.Size = New System.Drawing.Size(145, 21)
        Me.btnImpPosAbs.TabIndex = 2
        Me.btnImpPosAbs.Text = "Imposta"
        Me.btnImpPosAbs.UseVisualStyleBackColor = True
        '
        'lblMotorAbsPos
        '
        Me.lblMotorAbsPos.AutoSize = True
        Me.lblMotorAbsPos.Location = New System.Drawing.Point(3, 25)
        Me.lblMotorAbsPos.Name = "lblMotorAbsPos"
        Me.lblMotorAbsPos.Size = New System.Drawing.Size(94, 13)
        Me.lblMotorAbsPos.TabIndex = 1
        Me.lblMotorAbsPos.Text = "Posizione assoluta"
        '
        'nupAbsPosMotor
        '
        Me.nupAbsPosMotor.Location = New System.Drawing.Point(103, 23)
        Me.nupAbsPosMotor.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nupAbsPosMotor.Name = "nupAbsPosMotor"
        Me.nupAbsPosMotor.Size = New System.Drawing.Size(48, 20)
        Me.nupAbsPosMotor.TabIndex = 0
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(159, 14)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(54, 50)
        Me.PictureBox2.TabIndex = 30
        Me.PictureBox2.TabStop = False
        '
        'lblDisFoundValue
        '
        Me.lblDisFoundValue.AutoSize = True
        Me.lblDisFoundValue.Location = New System.Drawing.Point(75, 47)
        Me.lblDisFoundValue.Name = "lblDisFoundValue"
        Me.lblDisFoundValue.Size = New System.Drawing.Size(13, 13)
        Me.lblDisFoundValue.TabIndex = 29
        Me.lblDisFoundValue.Text = "0"
        '
        'lblDisFound
        '
        Me.lblDisFound.AutoSize = True
        Me.lblDisFound.Location = New System.Drawing.Point(12, 47)
        Me.lblDisFound.Name = "lblDisFound"
        Me.lblDisFound.Size = New System.Drawing.Size(57, 13)
        Me.lblDisFound.TabIndex = 28
        Me.lblDisFound.Text = "Dispositivi:"
        '
        'btnDisconnect
        '
        Me.btnDisconnect.Enabled = False
        Me.btnDisconnect.Location = New System.Drawing.Point(15, 254)
        Me.btnDisconnect.Name = "btnDisconnect"
        Me.btnDisconnect.Size = New System.Drawing.Size(204, 25)
        Me.btnDisconnect.TabIndex = 27
        Me.btnDisconnect.Text = "Disconnetti"
        Me.btnDisconnect.UseVisualStyleBackColor = True
        '
        'btnScan
        '
        Me.btnScan.Location = New System.Drawing.Point(15, 223)
        Me.btnScan.Name = "btnScan"
        Me.btnScan.Size = New System.Drawing.Size(204, 25)
        Me.btnScan.TabIndex = 26
        Me.btnScan.Text = "Scansiona BUS"
        Me.btnScan.UseVisualStyleBackColor = True
        '
        'lstDevice
        '
        Me.lstDevice.FormattingEnabled = True
        Me.lstDevice.Location = New System.Drawing.Point(15, 70)
        Me.lstDevice.Name = "lstDevice"
        Me.lstDevice.Size = New System.Drawing.Size(204, 147)
        Me.lstDevice.TabIndex = 25
        '
        'lblMaster
        '
        Me.lblMaster.AutoSize = True
        Me.lblMaster.Location = New System.Drawing.Point(95, 106)
        Me.lblMaster.Name = "lblMaster"
        Me.lblMaster.Size = New System.Drawing.Size(0, 13)
        Me.lblMaster.TabIndex = 24
        '
        'lblCom
        '
        Me.lblCom.AutoSize = True
        Me.lblCom.Location = New System.Drawing.Point(74, 93)
        Me.lblCom.Name = "lblCom"
        Me.lblCom.Size = New System.Drawing.Size(0, 13)
        Me.lblCom.TabIndex = 23
        '
        'lblMst
        '
        Me.lblMst.AutoSize = True
        Me.lblMst.Location = New System.Drawing.Point(6, 106)
        Me.lblMst.Name = "lblMst"
        Me.lblMst.Size = New System.Drawing.Size(83, 13)
        Me.lblMst.TabIndex = 19
        Me.lblMst.Text = "Master Address:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 93)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Porta COM:"
        '
        'statusBar
        '
        Me.statusBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblStatus})
        Me.statusBar.Location = New System.Drawing.Point(0, 490)
        Me.statusBar.Name = "statusBar"
        Me.statusBar.Size = New System.Drawing.Size(746, 22)
        Me.statusBar.TabIndex = 31
        Me.statusBar.Text = "StatusStrip1"
        '
        'lblStatus
        '
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(0, 17)
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ModalitàToolStripMenuItem, Me.AttivitàBroadcastToolStripMenuItem, Me.InformazioniAttivitàToolStripMenuItem, Me.GestioneToolStripMenuItem, Me.MinimizzaToolStripMenuItem, Me.EsciToolStripMenuItem, Me.ToolStripMenuItem1})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(746, 24)
        Me.MenuStrip1.TabIndex = 33
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ModalitàToolStripMenuItem
        '
        Me.ModalitàToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AutomaticaToolStripMenuItem, Me.ManualeToolStripMenuItem})
        Me.ModalitàToolStripMenuItem.Name = "ModalitàToolStripMenuItem"
        Me.ModalitàToolStripMenuItem.Size = New System.Drawing.Size(116, 20)
        Me.ModalitàToolStripMenuItem.Text = "Modalità comandi"
        '
        'AutomaticaToolStripMenuItem
        '
        Me.AutomaticaToolStripMenuItem.Name = "AutomaticaToolStripMenuItem"
        Me.AutomaticaToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.AutomaticaToolStripMenuItem.Text = "Automatico"
        '
        'ManualeToolStripMenuItem
        '
        Me.ManualeToolStripMenuItem.Name = "ManualeToolStripMenuItem"
        Me.ManualeToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.ManualeToolStripMenuItem.Text = "Manuale"
        '
        'AttivitàBroadcastToolStripMenuItem
        '
        Me.AttivitàBroadcastToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConversioneSensoriToolStripMenuItem, Me.InvioDataOraToolStripMenuItem})
        Me.AttivitàBroadcastToolStripMenuItem.Name = "AttivitàBroadcastToolStripMenuItem"
        Me.AttivitàBroadcastToolStripMenuItem.Size = New System.Drawing.Size(112, 20)
        Me.AttivitàBroadcastToolStripMenuItem.Text = "Attività Broadcast"
        '
        'ConversioneSensoriToolStripMenuItem
        '
        Me.ConversioneSensoriToolStripMenuItem.Name = "ConversioneSensoriToolStripMenuItem"
        Me.ConversioneSensoriToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ConversioneSensoriToolStripMenuItem.Text = "Conversione sensori"
        '
        'InvioDataOraToolStripMenuItem
        '
        Me.InvioDataOraToolStripMenuItem.Name = "InvioDataOraToolStripMenuItem"
        Me.InvioDataOraToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.InvioDataOraToolStripMenuItem.Text = "Invio data e ora"
        '
        'InformazioniAttivitàToolStripMenuItem
        '
        Me.InformazioniAttivitàToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatisticheToolStripMenuItem, Me.VisualizzaLogToolStripMenuItem, Me.CancellaLogToolStripMenuItem})
        Me.InformazioniAttivitàToolStripMenuItem.Name = "InformazioniAttivitàToolStripMenuItem"
        Me.InformazioniAttivitàToolStripMenuItem.Size = New System.Drawing.Size(125, 20)
        Me.InformazioniAttivitàToolStripMenuItem.Text = "&Informazioni attività"
        '
        'StatisticheToolStripMenuItem
        '
        Me.StatisticheToolStripMenuItem.Name = "StatisticheToolStripMenuItem"
        Me.StatisticheToolStripMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.StatisticheToolStripMenuItem.Text = "&Statistiche"
        '
        'VisualizzaLogToolStripMenuItem
        '
        Me.VisualizzaLogToolStripMenuItem.Name = "VisualizzaLogToolStripMenuItem"
        Me.VisualizzaLogToolStripMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.VisualizzaLogToolStripMenuItem.Text = "&Visualizza log"
        '
        'CancellaLogToolStripMenuItem
        '
        Me.CancellaLogToolStripMenuItem.Name = "CancellaLogToolStripMenuItem"
        Me.CancellaLogToolStripMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.CancellaLogToolStripMenuItem.Text = "&Cancella log"
        '
        'GestioneToolStripMenuItem
        '
        Me.GestioneToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ApriPortaCOMToolStripMenuItem, Me.ChiudiPortaCOMToolStripMenuItem, Me.SetupIndirizziToolStripMenuItem, Me.ToolStripSeparator1, Me.ImpostazioniToolStripMenuItem})
        Me.GestioneToolStripMenuItem.Name = "GestioneToolStripMenuItem"
        Me.GestioneToolStripMenuItem.Size = New System.Drawing.Size(65, 20)
        Me.GestioneToolStripMenuItem.Text = "Gestione"
        '
        'ApriPortaCOMToolStripMenuItem
        '
        Me.ApriPortaCOMToolStripMenuItem.Name = "ApriPortaCOMToolStripMenuItem"
        Me.ApriPortaCOMToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.ApriPortaCOMToolStripMenuItem.Text = "Apri porta COM"
        '
        'ChiudiPortaCOMToolStripMenuItem
        '
        Me.ChiudiPortaCOMToolStripMenuItem.Name = "ChiudiPortaCOMToolStripMenuItem"
        Me.ChiudiPortaCOMToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.ChiudiPortaCOMToolStripMenuItem.Text = "Chiudi porta COM"
        '
        'SetupIndirizziToolStripMenuItem
        '
        Me.SetupIndirizziToolStripMenuItem.Name = "SetupIndirizziToolStripMenuItem"
        Me.SetupIndirizziToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.SetupIndirizziToolStripMenuItem.Text = "Setup indirizzi"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(168, 6)
        '
        'ImpostazioniToolStripMenuItem
        '
        Me.ImpostazioniToolStripMenuItem.Name = "ImpostazioniToolStripMenuItem"
        Me.ImpostazioniToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.ImpostazioniToolStripMenuItem.Text = "Impostazioni"
        '
        'MinimizzaToolStripMenuItem
        '
        Me.MinimizzaToolStripMenuItem.Name = "MinimizzaToolStripMenuItem"
        Me.MinimizzaToolStripMenuItem.Size = New System.Drawing.Size(100, 20)
        Me.MinimizzaToolStripMenuItem.Text = "Riduci ad icona"
        '
        'EsciToolStripMenuItem
        '
        Me.EsciToolStripMenuItem.Name = "EsciToolStripMenuItem"
        Me.EsciToolStripMenuItem.Size = New System.Drawing.Size(39, 20)
        Me.EsciToolStripMenuItem.Text = "Esci"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InformazioniToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(24, 20)
        Me.ToolStripMenuItem1.Text = "?"
        '
        'InformazioniToolStripMenuItem
        '
        Me.InformazioniToolStripMenuItem.Name = "InformazioniToolStripMenuItem"
        Me.InformazioniToolStripMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.InformazioniToolStripMenuItem.Text = "Informazioni"
        '
        'grpAuto
        '
        Me.grpAuto.BackColor = System.Drawing.Color.Lime
        Me.grpAuto.Controls.Add(Me.PictureBox1)
        Me.grpAuto.Controls.Add(Me.btnAutoDisconnect)
        Me.grpAuto.Controls.Add(Me.lblTCPPort)
        Me.grpAuto.Controls.Add(Me.lblTcpPortText)
        Me.grpAuto.Controls.Add(Me.txtAutoStatus)
        Me.grpAuto.Controls.Add(Me.lblAutoStatus)
        Me.grpAuto.Location = New System.Drawing.Point(12, 340)
        Me.grpAuto.Name = "grpAuto"
        Me.grpAuto.Size = New System.Drawing.Size(549, 135)
        Me.grpAuto.TabIndex = 34
        Me.grpAuto.TabStop = False
        Me.grpAuto.Text = "Comando automatico"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(20, 44)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(54, 50)
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = False
        '
        'btnAutoDisconnect
        '
        Me.btnAutoDisconnect.Location = New System.Drawing.Point(453, 85)
        Me.btnAutoDisconnect.Name = "btnAutoDisconnect"
        Me.btnAutoDisconnect.Size = New System.Drawing.Size(83, 34)
        Me.btnAutoDisconnect.TabIndex = 4
        Me.btnAutoDisconnect.Text = "Disconnetti"
        Me.btnAutoDisconnect.UseVisualStyleBackColor = True
        '
        'lblTCPPort
        '
        Me.lblTCPPort.AutoSize = True
        Me.lblTCPPort.Location = New System.Drawing.Point(156, 56)
        Me.lblTCPPort.Name = "lblTCPPort"
        Me.lblTCPPort.Size = New System.Drawing.Size(0, 13)
        Me.lblTCPPort.TabIndex = 3
        '
        'lblTcpPortText
        '
        Me.lblTcpPortText.AutoSize = True
        Me.lblTcpPortText.Location = New System.Drawing.Point(93, 56)
        Me.lblTcpPortText.Name = "lblTcpPortText"
        Me.lblTcpPortText.Size = New System.Drawing.Size(59, 13)
        Me.lblTcpPortText.TabIndex = 2
        Me.lblTcpPortText.Text = "Porta TCP:"
        '
        'txtAutoStatus
        '
        Me.txtAutoStatus.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtAutoStatus.Location = New System.Drawing.Point(176, 19)
        Me.txtAutoStatus.Name = "txtAutoStatus"
        Me.txtAutoStatus.ReadOnly = True
        Me.txtAutoStatus.Size = New System.Drawing.Size(360, 20)
        Me.txtAutoStatus.TabIndex = 1
        '
        'lblAutoStatus
        '
        Me.lblAutoStatus.AutoSize = True
        Me.lblAutoStatus.Location = New System.Drawing.Point(93, 22)
        Me.lblAutoStatus.Name = "lblAutoStatus"
        Me.lblAutoStatus.Size = New System.Drawing.Size(77, 13)
        Me.lblAutoStatus.TabIndex = 0
        Me.lblAutoStatus.Text = "Stato modalità:"
        '
        'tmr_net_data
        '
        Me.tmr_net_data.Interval = 10
        '
        'tmr_net_connection
        '
        Me.tmr_net_connection.Interval = 50
        '
        'tmr_net_status
        '
        Me.tmr_net_status.Interval = 5000
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "BeldeRo Controller"
        '
        'grpDataBus
        '
        Me.grpDataBus.BackColor = System.Drawing.SystemColors.Control
        Me.grpDataBus.Controls.Add(Me.PictureBox3)
        Me.grpDataBus.Controls.Add(Me.Label1)
        Me.grpDataBus.Controls.Add(Me.lblMst)
        Me.grpDataBus.Controls.Add(Me.lblCom)
        Me.grpDataBus.Controls.Add(Me.lblMaster)
        Me.grpDataBus.Location = New System.Drawing.Point(567, 340)
        Me.grpDataBus.Name = "grpDataBus"
        Me.grpDataBus.Size = New System.Drawing.Size(167, 135)
        Me.grpDataBus.TabIndex = 35
        Me.grpDataBus.TabStop = False
        Me.grpDataBus.Text = "Dati comunicazione BUS"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(17, 13)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(140, 77)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.TabIndex = 25
        Me.PictureBox3.TabStop = False
        '
        'Delay_ReRequest
        '
        Me.Delay_ReRequest.Interval = 1
        '
        'timeout_data
        '
        Me.timeout_data.Interval = 1
        '
        'tmrRoutine
        '
        Me.tmrRoutine.Enabled = True
        Me.tmrRoutine.Interval = 1000
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(746, 512)
        Me.ControlBox = False
        Me.Controls.Add(Me.grpDataBus)
        Me.Controls.Add(Me.grpAuto)
        Me.Controls.Add(Me.statusBar)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.grpManual)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(762, 550)
        Me.MinimumSize = New System.Drawing.Size(762, 550)
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BeldeRo Controller"
        Me.grpManual.ResumeLayout(False)
        Me.grpManual.PerformLayout()
        Me.TabControl.ResumeLayout(False)
        Me.TabIO.ResumeLayout(False)
        Me.grpOut.ResumeLayout(False)
        Me.grpOut.PerformLayout()
        Me.grpIn.ResumeLayout(False)
        Me.grpIn.PerformLayout()
        Me.grpAdc.ResumeLayout(False)
        Me.grpAdc.PerformLayout()
        Me.TabTemp.ResumeLayout(False)
        Me.grpTemp.ResumeLayout(False)
        Me.grpTemp.PerformLayout()
        Me.TabCamera.ResumeLayout(False)
        Me.grpCameraPosMem.ResumeLayout(False)
        Me.grpCameraPosMem.PerformLayout()
        CType(Me.nupCameraMemIndex, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpCameraImp.ResumeLayout(False)
        Me.grpCameraImp.PerformLayout()
        Me.grpIncMoveMotor.ResumeLayout(False)
        Me.grpIncMoveMotor.PerformLayout()
        CType(Me.nupIncPosMotor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpAbsMoveMotor.ResumeLayout(False)
        Me.grpAbsMoveMotor.PerformLayout()
        CType(Me.nupAbsPosMotor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.statusBar.ResumeLayout(False)
        Me.statusBar.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.grpAuto.ResumeLayout(False)
        Me.grpAuto.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDataBus.ResumeLayout(False)
        Me.grpDataBus.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
