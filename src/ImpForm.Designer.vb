<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImpForm
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImpForm))
        Me.btnOk = New System.Windows.Forms.Button
        Me.grpCom = New System.Windows.Forms.GroupBox
        Me.nupReSend = New System.Windows.Forms.NumericUpDown
        Me.lblReSend = New System.Windows.Forms.Label
        Me.lblRTSon = New System.Windows.Forms.Label
        Me.nupEnableRTS = New System.Windows.Forms.NumericUpDown
        Me.nupDisableRTS = New System.Windows.Forms.NumericUpDown
        Me.lblRTSoff = New System.Windows.Forms.Label
        Me.nupDelay_imp = New System.Windows.Forms.NumericUpDown
        Me.lblDelay_imp = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblImpCom = New System.Windows.Forms.Label
        Me.btnAnnulla = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblmst = New System.Windows.Forms.Label
        Me.grpTCPImp = New System.Windows.Forms.GroupBox
        Me.lblImpPort = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lblImpTitle = New System.Windows.Forms.Label
        Me.lblPswMB = New System.Windows.Forms.Label
        Me.chkStat = New System.Windows.Forms.CheckBox
        Me.chkSetPriority = New System.Windows.Forms.CheckBox
        Me.chkMinimze = New System.Windows.Forms.CheckBox
        Me.txtPswMB = New System.Windows.Forms.TextBox
        Me.chkAutoStartTCPImp = New System.Windows.Forms.CheckBox
        Me.nupPortImp = New System.Windows.Forms.NumericUpDown
        Me.chkWriteLog = New System.Windows.Forms.CheckBox
        Me.chkDeviceList = New System.Windows.Forms.CheckBox
        Me.nupMaster = New System.Windows.Forms.NumericUpDown
        Me.chkAutoSearch = New System.Windows.Forms.CheckBox
        Me.chkAutoOpenCOM = New System.Windows.Forms.CheckBox
        Me.nupBits = New System.Windows.Forms.NumericUpDown
        Me.ccbCOMimp = New System.Windows.Forms.ComboBox
        Me.grpCom.SuspendLayout()
        CType(Me.nupReSend, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nupEnableRTS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nupDisableRTS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nupDelay_imp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.grpTCPImp.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nupPortImp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nupMaster, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nupBits, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(268, 350)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(88, 30)
        Me.btnOk.TabIndex = 3
        Me.btnOk.Text = "&Applica"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'grpCom
        '
        Me.grpCom.Controls.Add(Me.nupReSend)
        Me.grpCom.Controls.Add(Me.lblReSend)
        Me.grpCom.Controls.Add(Me.chkAutoSearch)
        Me.grpCom.Controls.Add(Me.lblRTSon)
        Me.grpCom.Controls.Add(Me.nupEnableRTS)
        Me.grpCom.Controls.Add(Me.nupDisableRTS)
        Me.grpCom.Controls.Add(Me.lblRTSoff)
        Me.grpCom.Controls.Add(Me.chkAutoOpenCOM)
        Me.grpCom.Controls.Add(Me.nupDelay_imp)
        Me.grpCom.Controls.Add(Me.lblDelay_imp)
        Me.grpCom.Controls.Add(Me.nupBits)
        Me.grpCom.Controls.Add(Me.Label1)
        Me.grpCom.Controls.Add(Me.ccbCOMimp)
        Me.grpCom.Controls.Add(Me.lblImpCom)
        Me.grpCom.Location = New System.Drawing.Point(10, 144)
        Me.grpCom.Name = "grpCom"
        Me.grpCom.Size = New System.Drawing.Size(268, 148)
        Me.grpCom.TabIndex = 2
        Me.grpCom.TabStop = False
        Me.grpCom.Text = "Porta COM e BUS"
        '
        'nupReSend
        '
        Me.nupReSend.Location = New System.Drawing.Point(70, 73)
        Me.nupReSend.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.nupReSend.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nupReSend.Name = "nupReSend"
        Me.nupReSend.Size = New System.Drawing.Size(48, 20)
        Me.nupReSend.TabIndex = 12
        Me.nupReSend.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblReSend
        '
        Me.lblReSend.AutoSize = True
        Me.lblReSend.Location = New System.Drawing.Point(6, 75)
        Me.lblReSend.Name = "lblReSend"
        Me.lblReSend.Size = New System.Drawing.Size(59, 13)
        Me.lblReSend.TabIndex = 11
        Me.lblReSend.Text = "Pausa Rip."
        '
        'lblRTSon
        '
        Me.lblRTSon.AutoSize = True
        Me.lblRTSon.Location = New System.Drawing.Point(124, 49)
        Me.lblRTSon.Name = "lblRTSon"
        Me.lblRTSon.Size = New System.Drawing.Size(84, 13)
        Me.lblRTSon.TabIndex = 10
        Me.lblRTSon.Text = "Ritardo RTS on:"
        '
        'nupEnableRTS
        '
        Me.nupEnableRTS.Location = New System.Drawing.Point(214, 47)
        Me.nupEnableRTS.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.nupEnableRTS.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nupEnableRTS.Name = "nupEnableRTS"
        Me.nupEnableRTS.Size = New System.Drawing.Size(48, 20)
        Me.nupEnableRTS.TabIndex = 9
        Me.nupEnableRTS.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nupDisableRTS
        '
        Me.nupDisableRTS.Location = New System.Drawing.Point(214, 73)
        Me.nupDisableRTS.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.nupDisableRTS.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nupDisableRTS.Name = "nupDisableRTS"
        Me.nupDisableRTS.Size = New System.Drawing.Size(48, 20)
        Me.nupDisableRTS.TabIndex = 8
        Me.nupDisableRTS.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblRTSoff
        '
        Me.lblRTSoff.AutoSize = True
        Me.lblRTSoff.Location = New System.Drawing.Point(124, 75)
        Me.lblRTSoff.Name = "lblRTSoff"
        Me.lblRTSoff.Size = New System.Drawing.Size(84, 13)
        Me.lblRTSoff.TabIndex = 7
        Me.lblRTSoff.Text = "Ritardo RTS off:"
        '
        'nupDelay_imp
        '
        Me.nupDelay_imp.Location = New System.Drawing.Point(70, 47)
        Me.nupDelay_imp.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.nupDelay_imp.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nupDelay_imp.Name = "nupDelay_imp"
        Me.nupDelay_imp.Size = New System.Drawing.Size(48, 20)
        Me.nupDelay_imp.TabIndex = 5
        Me.nupDelay_imp.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblDelay_imp
        '
        Me.lblDelay_imp.AutoSize = True
        Me.lblDelay_imp.Location = New System.Drawing.Point(6, 49)
        Me.lblDelay_imp.Name = "lblDelay_imp"
        Me.lblDelay_imp.Size = New System.Drawing.Size(48, 13)
        Me.lblDelay_imp.TabIndex = 4
        Me.lblDelay_imp.Text = "Timeout:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(166, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Bit/s:"
        '
        'lblImpCom
        '
        Me.lblImpCom.AutoSize = True
        Me.lblImpCom.Location = New System.Drawing.Point(6, 23)
        Me.lblImpCom.Name = "lblImpCom"
        Me.lblImpCom.Size = New System.Drawing.Size(62, 13)
        Me.lblImpCom.TabIndex = 0
        Me.lblImpCom.Text = "Porta COM:"
        '
        'btnAnnulla
        '
        Me.btnAnnulla.Location = New System.Drawing.Point(362, 350)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(88, 30)
        Me.btnAnnulla.TabIndex = 4
        Me.btnAnnulla.Text = "A&nnulla"
        Me.btnAnnulla.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.nupMaster)
        Me.GroupBox1.Controls.Add(Me.lblmst)
        Me.GroupBox1.Location = New System.Drawing.Point(284, 278)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(166, 60)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Master"
        '
        'lblmst
        '
        Me.lblmst.AutoSize = True
        Me.lblmst.Location = New System.Drawing.Point(6, 19)
        Me.lblmst.Name = "lblmst"
        Me.lblmst.Size = New System.Drawing.Size(82, 13)
        Me.lblmst.TabIndex = 0
        Me.lblmst.Text = "Indirizzo master:"
        '
        'grpTCPImp
        '
        Me.grpTCPImp.Controls.Add(Me.txtPswMB)
        Me.grpTCPImp.Controls.Add(Me.chkAutoStartTCPImp)
        Me.grpTCPImp.Controls.Add(Me.lblPswMB)
        Me.grpTCPImp.Controls.Add(Me.nupPortImp)
        Me.grpTCPImp.Controls.Add(Me.lblImpPort)
        Me.grpTCPImp.Location = New System.Drawing.Point(284, 144)
        Me.grpTCPImp.Name = "grpTCPImp"
        Me.grpTCPImp.Size = New System.Drawing.Size(166, 128)
        Me.grpTCPImp.TabIndex = 10
        Me.grpTCPImp.TabStop = False
        Me.grpTCPImp.Text = "Connessione TCP/IP"
        '
        'lblImpPort
        '
        Me.lblImpPort.AutoSize = True
        Me.lblImpPort.Location = New System.Drawing.Point(6, 26)
        Me.lblImpPort.Name = "lblImpPort"
        Me.lblImpPort.Size = New System.Drawing.Size(35, 13)
        Me.lblImpPort.TabIndex = 0
        Me.lblImpPort.Text = "Porta:"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(147, 126)
        Me.PictureBox1.TabIndex = 12
        Me.PictureBox1.TabStop = False
        '
        'lblImpTitle
        '
        Me.lblImpTitle.AutoSize = True
        Me.lblImpTitle.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImpTitle.Location = New System.Drawing.Point(196, 12)
        Me.lblImpTitle.Name = "lblImpTitle"
        Me.lblImpTitle.Size = New System.Drawing.Size(212, 111)
        Me.lblImpTitle.TabIndex = 13
        Me.lblImpTitle.Text = "Impostazioni" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "BeldeRo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Controller"
        '
        'lblPswMB
        '
        Me.lblPswMB.AutoSize = True
        Me.lblPswMB.Location = New System.Drawing.Point(6, 49)
        Me.lblPswMB.Name = "lblPswMB"
        Me.lblPswMB.Size = New System.Drawing.Size(108, 13)
        Me.lblPswMB.TabIndex = 0
        Me.lblPswMB.Text = "Password BeldeRo:"
        '
        'chkStat
        '
        Me.chkStat.AutoSize = True
        Me.chkStat.Checked = My.MySettings.Default.daily_stat
        Me.chkStat.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkStat.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "daily_stat", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkStat.Location = New System.Drawing.Point(117, 344)
        Me.chkStat.Name = "chkStat"
        Me.chkStat.Size = New System.Drawing.Size(126, 17)
        Me.chkStat.TabIndex = 15
        Me.chkStat.Text = "Statistiche giornaliere"
        Me.chkStat.UseVisualStyleBackColor = True
        '
        'chkSetPriority
        '
        Me.chkSetPriority.AutoSize = True
        Me.chkSetPriority.Checked = My.MySettings.Default.set_high_priority
        Me.chkSetPriority.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSetPriority.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "set_high_priority", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkSetPriority.Location = New System.Drawing.Point(10, 298)
        Me.chkSetPriority.Name = "chkSetPriority"
        Me.chkSetPriority.Size = New System.Drawing.Size(96, 17)
        Me.chkSetPriority.TabIndex = 14
        Me.chkSetPriority.Text = "Priorità elevata"
        Me.chkSetPriority.UseVisualStyleBackColor = True
        '
        'chkMinimze
        '
        Me.chkMinimze.AutoSize = True
        Me.chkMinimze.Checked = My.MySettings.Default.auto_minimize
        Me.chkMinimze.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "auto_minimize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkMinimze.Location = New System.Drawing.Point(10, 321)
        Me.chkMinimze.Name = "chkMinimze"
        Me.chkMinimze.Size = New System.Drawing.Size(141, 17)
        Me.chkMinimze.TabIndex = 11
        Me.chkMinimze.Text = "Riduci ad icona all'avvio"
        Me.chkMinimze.UseVisualStyleBackColor = True
        '
        'txtPswMB
        '
        Me.txtPswMB.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "pswMB", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtPswMB.Location = New System.Drawing.Point(9, 65)
        Me.txtPswMB.Name = "txtPswMB"
        Me.txtPswMB.PasswordChar = Global.Microsoft.VisualBasic.ChrW(8226)
        Me.txtPswMB.Size = New System.Drawing.Size(151, 20)
        Me.txtPswMB.TabIndex = 1
        Me.txtPswMB.Text = My.MySettings.Default.pswMB
        '
        'chkAutoStartTCPImp
        '
        Me.chkAutoStartTCPImp.AutoSize = True
        Me.chkAutoStartTCPImp.Checked = My.MySettings.Default.TCP_auto_start
        Me.chkAutoStartTCPImp.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "TCP_auto_start", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkAutoStartTCPImp.Location = New System.Drawing.Point(9, 99)
        Me.chkAutoStartTCPImp.Name = "chkAutoStartTCPImp"
        Me.chkAutoStartTCPImp.Size = New System.Drawing.Size(137, 17)
        Me.chkAutoStartTCPImp.TabIndex = 2
        Me.chkAutoStartTCPImp.Text = "Attiva automaticamente"
        Me.chkAutoStartTCPImp.UseVisualStyleBackColor = True
        '
        'nupPortImp
        '
        Me.nupPortImp.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "TCP_Port", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.nupPortImp.Location = New System.Drawing.Point(47, 24)
        Me.nupPortImp.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nupPortImp.Minimum = New Decimal(New Integer() {1024, 0, 0, 0})
        Me.nupPortImp.Name = "nupPortImp"
        Me.nupPortImp.Size = New System.Drawing.Size(77, 20)
        Me.nupPortImp.TabIndex = 1
        Me.nupPortImp.Value = My.MySettings.Default.TCP_Port
        '
        'chkWriteLog
        '
        Me.chkWriteLog.AutoSize = True
        Me.chkWriteLog.Checked = My.MySettings.Default.Write_log_imp
        Me.chkWriteLog.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkWriteLog.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Write_log_imp", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkWriteLog.Location = New System.Drawing.Point(10, 344)
        Me.chkWriteLog.Name = "chkWriteLog"
        Me.chkWriteLog.Size = New System.Drawing.Size(101, 17)
        Me.chkWriteLog.TabIndex = 8
        Me.chkWriteLog.Text = "Scrivi log eventi"
        Me.chkWriteLog.UseVisualStyleBackColor = True
        '
        'chkDeviceList
        '
        Me.chkDeviceList.AutoSize = True
        Me.chkDeviceList.Checked = My.MySettings.Default.SaveDeviceList
        Me.chkDeviceList.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDeviceList.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "SaveDeviceList", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkDeviceList.Location = New System.Drawing.Point(10, 367)
        Me.chkDeviceList.Name = "chkDeviceList"
        Me.chkDeviceList.Size = New System.Drawing.Size(145, 17)
        Me.chkDeviceList.TabIndex = 7
        Me.chkDeviceList.Text = "Memorizza lista dispositivi"
        Me.chkDeviceList.UseVisualStyleBackColor = True
        '
        'nupMaster
        '
        Me.nupMaster.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "Addr_master_imp", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.nupMaster.Location = New System.Drawing.Point(94, 14)
        Me.nupMaster.Maximum = New Decimal(New Integer() {254, 0, 0, 0})
        Me.nupMaster.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nupMaster.Name = "nupMaster"
        Me.nupMaster.Size = New System.Drawing.Size(55, 20)
        Me.nupMaster.TabIndex = 1
        Me.nupMaster.Value = My.MySettings.Default.Addr_master_imp
        '
        'chkAutoSearch
        '
        Me.chkAutoSearch.AutoSize = True
        Me.chkAutoSearch.Checked = My.MySettings.Default.AutoSearch
        Me.chkAutoSearch.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "AutoSearch", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkAutoSearch.Location = New System.Drawing.Point(9, 122)
        Me.chkAutoSearch.Name = "chkAutoSearch"
        Me.chkAutoSearch.Size = New System.Drawing.Size(180, 17)
        Me.chkAutoSearch.TabIndex = 6
        Me.chkAutoSearch.Text = "Cerca dispositivi nel bus all'avvio"
        Me.chkAutoSearch.UseVisualStyleBackColor = True
        '
        'chkAutoOpenCOM
        '
        Me.chkAutoOpenCOM.AutoSize = True
        Me.chkAutoOpenCOM.Checked = My.MySettings.Default.AutoOpenCom
        Me.chkAutoOpenCOM.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAutoOpenCOM.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "AutoOpenCom", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkAutoOpenCOM.Location = New System.Drawing.Point(9, 99)
        Me.chkAutoOpenCOM.Name = "chkAutoOpenCOM"
        Me.chkAutoOpenCOM.Size = New System.Drawing.Size(139, 17)
        Me.chkAutoOpenCOM.TabIndex = 9
        Me.chkAutoOpenCOM.Text = "Apri porta COM all'avvio"
        Me.chkAutoOpenCOM.UseVisualStyleBackColor = True
        '
        'nupBits
        '
        Me.nupBits.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "Bits_imp", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.nupBits.Location = New System.Drawing.Point(201, 21)
        Me.nupBits.Maximum = New Decimal(New Integer() {115200, 0, 0, 0})
        Me.nupBits.Minimum = New Decimal(New Integer() {600, 0, 0, 0})
        Me.nupBits.Name = "nupBits"
        Me.nupBits.Size = New System.Drawing.Size(61, 20)
        Me.nupBits.TabIndex = 3
        Me.nupBits.Value = My.MySettings.Default.Bits_imp
        '
        'ccbCOMimp
        '
        Me.ccbCOMimp.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "COM_port_imp", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ccbCOMimp.FormattingEnabled = True
        Me.ccbCOMimp.Location = New System.Drawing.Point(74, 20)
        Me.ccbCOMimp.Name = "ccbCOMimp"
        Me.ccbCOMimp.Size = New System.Drawing.Size(75, 21)
        Me.ccbCOMimp.Sorted = True
        Me.ccbCOMimp.TabIndex = 1
        Me.ccbCOMimp.Text = My.MySettings.Default.COM_port_imp
        '
        'ImpForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(462, 392)
        Me.ControlBox = False
        Me.Controls.Add(Me.chkStat)
        Me.Controls.Add(Me.chkSetPriority)
        Me.Controls.Add(Me.lblImpTitle)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.chkMinimze)
        Me.Controls.Add(Me.grpTCPImp)
        Me.Controls.Add(Me.chkWriteLog)
        Me.Controls.Add(Me.chkDeviceList)
        Me.Controls.Add(Me.btnAnnulla)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.grpCom)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(478, 430)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(478, 430)
        Me.Name = "ImpForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Impostazioni BeldeRo Controller"
        Me.grpCom.ResumeLayout(False)
        Me.grpCom.PerformLayout()
        CType(Me.nupReSend, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nupEnableRTS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nupDisableRTS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nupDelay_imp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.grpTCPImp.ResumeLayout(False)
        Me.grpTCPImp.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nupPortImp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nupMaster, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nupBits, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents grpCom As System.Windows.Forms.GroupBox
    Friend WithEvents nupBits As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ccbCOMimp As System.Windows.Forms.ComboBox
    Friend WithEvents lblImpCom As System.Windows.Forms.Label
    Friend WithEvents btnAnnulla As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents nupMaster As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblmst As System.Windows.Forms.Label
    Friend WithEvents chkAutoSearch As System.Windows.Forms.CheckBox
    Friend WithEvents chkDeviceList As System.Windows.Forms.CheckBox
    Friend WithEvents lblDelay_imp As System.Windows.Forms.Label
    Friend WithEvents nupDelay_imp As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkWriteLog As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoOpenCOM As System.Windows.Forms.CheckBox
    Friend WithEvents grpTCPImp As System.Windows.Forms.GroupBox
    Friend WithEvents nupPortImp As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblImpPort As System.Windows.Forms.Label
    Friend WithEvents chkAutoStartTCPImp As System.Windows.Forms.CheckBox
    Friend WithEvents chkMinimze As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblImpTitle As System.Windows.Forms.Label
    Friend WithEvents nupDisableRTS As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblRTSoff As System.Windows.Forms.Label
    Friend WithEvents nupEnableRTS As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblRTSon As System.Windows.Forms.Label
    Friend WithEvents chkSetPriority As System.Windows.Forms.CheckBox
    Friend WithEvents chkStat As System.Windows.Forms.CheckBox
    Friend WithEvents lblReSend As System.Windows.Forms.Label
    Friend WithEvents nupReSend As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtPswMB As System.Windows.Forms.TextBox
    Friend WithEvents lblPswMB As System.Windows.Forms.Label
End Class
