<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Adr_setup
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
    'Non modificarla all'interno dell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Adr_setup))
        Me.lblComPort = New System.Windows.Forms.Label()
        Me.lblCom = New System.Windows.Forms.Label()
        Me.btnFine = New System.Windows.Forms.Button()
        Me.lblAddr = New System.Windows.Forms.Label()
        Me.nupAddr = New System.Windows.Forms.NumericUpDown()
        Me.btnAss = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblmaster_set = New System.Windows.Forms.Label()
        Me.lblMaster_view_set = New System.Windows.Forms.Label()
        Me.grpImpAtt = New System.Windows.Forms.GroupBox()
        Me.lblBits_view = New System.Windows.Forms.Label()
        Me.lblBits = New System.Windows.Forms.Label()
        Me.tmrDeviceVerify = New System.Windows.Forms.Timer(Me.components)
        Me.timeoutAddressP = New System.Windows.Forms.Timer(Me.components)
        Me.prgState = New System.Windows.Forms.ProgressBar()
        CType(Me.nupAddr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpImpAtt.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblComPort
        '
        Me.lblComPort.AutoSize = True
        Me.lblComPort.Location = New System.Drawing.Point(103, 16)
        Me.lblComPort.Name = "lblComPort"
        Me.lblComPort.Size = New System.Drawing.Size(0, 13)
        Me.lblComPort.TabIndex = 15
        '
        'lblCom
        '
        Me.lblCom.AutoSize = True
        Me.lblCom.Location = New System.Drawing.Point(12, 16)
        Me.lblCom.Name = "lblCom"
        Me.lblCom.Size = New System.Drawing.Size(62, 13)
        Me.lblCom.TabIndex = 14
        Me.lblCom.Text = "Porta COM:"
        '
        'btnFine
        '
        Me.btnFine.Location = New System.Drawing.Point(277, 308)
        Me.btnFine.Name = "btnFine"
        Me.btnFine.Size = New System.Drawing.Size(103, 25)
        Me.btnFine.TabIndex = 13
        Me.btnFine.Text = "Fine"
        Me.btnFine.UseVisualStyleBackColor = True
        '
        'lblAddr
        '
        Me.lblAddr.AutoSize = True
        Me.lblAddr.Location = New System.Drawing.Point(86, 237)
        Me.lblAddr.Name = "lblAddr"
        Me.lblAddr.Size = New System.Drawing.Size(76, 13)
        Me.lblAddr.TabIndex = 12
        Me.lblAddr.Text = "Indirizzo slave:"
        '
        'nupAddr
        '
        Me.nupAddr.Location = New System.Drawing.Point(168, 235)
        Me.nupAddr.Maximum = New Decimal(New Integer() {254, 0, 0, 0})
        Me.nupAddr.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nupAddr.Name = "nupAddr"
        Me.nupAddr.Size = New System.Drawing.Size(51, 20)
        Me.nupAddr.TabIndex = 11
        Me.nupAddr.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'btnAss
        '
        Me.btnAss.Location = New System.Drawing.Point(225, 231)
        Me.btnAss.Name = "btnAss"
        Me.btnAss.Size = New System.Drawing.Size(99, 24)
        Me.btnAss.TabIndex = 10
        Me.btnAss.Text = "Assegna indirizzo"
        Me.btnAss.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(31, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(337, 78)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = resources.GetString("Label2.Text")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(14, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(366, 25)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Setup indirizzi sistema BeldeRo"
        '
        'lblmaster_set
        '
        Me.lblmaster_set.AutoSize = True
        Me.lblmaster_set.Location = New System.Drawing.Point(12, 42)
        Me.lblmaster_set.Name = "lblmaster_set"
        Me.lblmaster_set.Size = New System.Drawing.Size(83, 13)
        Me.lblmaster_set.TabIndex = 16
        Me.lblmaster_set.Text = "Indirizzo Master:"
        '
        'lblMaster_view_set
        '
        Me.lblMaster_view_set.AutoSize = True
        Me.lblMaster_view_set.Location = New System.Drawing.Point(103, 42)
        Me.lblMaster_view_set.Name = "lblMaster_view_set"
        Me.lblMaster_view_set.Size = New System.Drawing.Size(0, 13)
        Me.lblMaster_view_set.TabIndex = 17
        '
        'grpImpAtt
        '
        Me.grpImpAtt.Controls.Add(Me.lblBits_view)
        Me.grpImpAtt.Controls.Add(Me.lblBits)
        Me.grpImpAtt.Controls.Add(Me.lblMaster_view_set)
        Me.grpImpAtt.Controls.Add(Me.lblmaster_set)
        Me.grpImpAtt.Controls.Add(Me.lblCom)
        Me.grpImpAtt.Controls.Add(Me.lblComPort)
        Me.grpImpAtt.Location = New System.Drawing.Point(34, 147)
        Me.grpImpAtt.Name = "grpImpAtt"
        Me.grpImpAtt.Size = New System.Drawing.Size(328, 63)
        Me.grpImpAtt.TabIndex = 18
        Me.grpImpAtt.TabStop = False
        Me.grpImpAtt.Text = "Impostazioni attuali"
        '
        'lblBits_view
        '
        Me.lblBits_view.AutoSize = True
        Me.lblBits_view.Location = New System.Drawing.Point(103, 29)
        Me.lblBits_view.Name = "lblBits_view"
        Me.lblBits_view.Size = New System.Drawing.Size(0, 13)
        Me.lblBits_view.TabIndex = 19
        '
        'lblBits
        '
        Me.lblBits.AutoSize = True
        Me.lblBits.Location = New System.Drawing.Point(12, 29)
        Me.lblBits.Name = "lblBits"
        Me.lblBits.Size = New System.Drawing.Size(32, 13)
        Me.lblBits.TabIndex = 18
        Me.lblBits.Text = "Bit/s:"
        '
        'tmrDeviceVerify
        '
        Me.tmrDeviceVerify.Interval = 1
        '
        'timeoutAddressP
        '
        Me.timeoutAddressP.Interval = 200
        '
        'prgState
        '
        Me.prgState.Location = New System.Drawing.Point(34, 266)
        Me.prgState.Name = "prgState"
        Me.prgState.Size = New System.Drawing.Size(328, 24)
        Me.prgState.TabIndex = 19
        '
        'Adr_setup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(394, 345)
        Me.ControlBox = False
        Me.Controls.Add(Me.prgState)
        Me.Controls.Add(Me.grpImpAtt)
        Me.Controls.Add(Me.btnFine)
        Me.Controls.Add(Me.lblAddr)
        Me.Controls.Add(Me.nupAddr)
        Me.Controls.Add(Me.btnAss)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(410, 381)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(410, 381)
        Me.Name = "Adr_setup"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Setup dispositivi slave"
        CType(Me.nupAddr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpImpAtt.ResumeLayout(False)
        Me.grpImpAtt.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblComPort As System.Windows.Forms.Label
    Friend WithEvents lblCom As System.Windows.Forms.Label
    Friend WithEvents btnFine As System.Windows.Forms.Button
    Friend WithEvents lblAddr As System.Windows.Forms.Label
    Friend WithEvents nupAddr As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnAss As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblmaster_set As System.Windows.Forms.Label
    Friend WithEvents lblMaster_view_set As System.Windows.Forms.Label
    Friend WithEvents grpImpAtt As System.Windows.Forms.GroupBox
    Friend WithEvents lblBits_view As System.Windows.Forms.Label
    Friend WithEvents lblBits As System.Windows.Forms.Label
    Friend WithEvents tmrDeviceVerify As System.Windows.Forms.Timer
    Friend WithEvents timeoutAddressP As System.Windows.Forms.Timer
    Friend WithEvents prgState As System.Windows.Forms.ProgressBar
End Class
