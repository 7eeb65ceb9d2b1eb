<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OutImp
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OutImp))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.nupDelay = New System.Windows.Forms.NumericUpDown
        Me.lblDelay = New System.Windows.Forms.Label
        Me.btnReset = New System.Windows.Forms.Button
        Me.chkPulOut7 = New System.Windows.Forms.CheckBox
        Me.chkPulOut8 = New System.Windows.Forms.CheckBox
        Me.chkPulOut6 = New System.Windows.Forms.CheckBox
        Me.chkPulOut5 = New System.Windows.Forms.CheckBox
        Me.chkPulOut4 = New System.Windows.Forms.CheckBox
        Me.chkPulOut3 = New System.Windows.Forms.CheckBox
        Me.chkPulOut2 = New System.Windows.Forms.CheckBox
        Me.chkPulOut1 = New System.Windows.Forms.CheckBox
        Me.btnOk = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        CType(Me.nupDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.nupDelay)
        Me.GroupBox1.Controls.Add(Me.lblDelay)
        Me.GroupBox1.Controls.Add(Me.btnReset)
        Me.GroupBox1.Controls.Add(Me.chkPulOut7)
        Me.GroupBox1.Controls.Add(Me.chkPulOut8)
        Me.GroupBox1.Controls.Add(Me.chkPulOut6)
        Me.GroupBox1.Controls.Add(Me.chkPulOut5)
        Me.GroupBox1.Controls.Add(Me.chkPulOut4)
        Me.GroupBox1.Controls.Add(Me.chkPulOut3)
        Me.GroupBox1.Controls.Add(Me.chkPulOut2)
        Me.GroupBox1.Controls.Add(Me.chkPulOut1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(322, 82)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Uscite impulsive"
        '
        'nupDelay
        '
        Me.nupDelay.Location = New System.Drawing.Point(72, 45)
        Me.nupDelay.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nupDelay.Name = "nupDelay"
        Me.nupDelay.Size = New System.Drawing.Size(48, 20)
        Me.nupDelay.TabIndex = 8
        '
        'lblDelay
        '
        Me.lblDelay.AutoSize = True
        Me.lblDelay.Location = New System.Drawing.Point(12, 47)
        Me.lblDelay.Name = "lblDelay"
        Me.lblDelay.Size = New System.Drawing.Size(54, 13)
        Me.lblDelay.TabIndex = 7
        Me.lblDelay.Text = "Attesa (s):"
        '
        'btnReset
        '
        Me.btnReset.Location = New System.Drawing.Point(239, 42)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(74, 23)
        Me.btnReset.TabIndex = 3
        Me.btnReset.Text = "Reimposta"
        Me.btnReset.UseVisualStyleBackColor = True
        '
        'chkPulOut7
        '
        Me.chkPulOut7.AutoSize = True
        Me.chkPulOut7.Location = New System.Drawing.Point(243, 19)
        Me.chkPulOut7.Name = "chkPulOut7"
        Me.chkPulOut7.Size = New System.Drawing.Size(32, 17)
        Me.chkPulOut7.TabIndex = 6
        Me.chkPulOut7.Text = "7"
        Me.chkPulOut7.UseVisualStyleBackColor = True
        '
        'chkPulOut8
        '
        Me.chkPulOut8.AutoSize = True
        Me.chkPulOut8.Location = New System.Drawing.Point(281, 19)
        Me.chkPulOut8.Name = "chkPulOut8"
        Me.chkPulOut8.Size = New System.Drawing.Size(32, 17)
        Me.chkPulOut8.TabIndex = 6
        Me.chkPulOut8.Text = "8"
        Me.chkPulOut8.UseVisualStyleBackColor = True
        '
        'chkPulOut6
        '
        Me.chkPulOut6.AutoSize = True
        Me.chkPulOut6.Location = New System.Drawing.Point(205, 19)
        Me.chkPulOut6.Name = "chkPulOut6"
        Me.chkPulOut6.Size = New System.Drawing.Size(32, 17)
        Me.chkPulOut6.TabIndex = 5
        Me.chkPulOut6.Text = "6"
        Me.chkPulOut6.UseVisualStyleBackColor = True
        '
        'chkPulOut5
        '
        Me.chkPulOut5.AutoSize = True
        Me.chkPulOut5.Location = New System.Drawing.Point(167, 19)
        Me.chkPulOut5.Name = "chkPulOut5"
        Me.chkPulOut5.Size = New System.Drawing.Size(32, 17)
        Me.chkPulOut5.TabIndex = 4
        Me.chkPulOut5.Text = "5"
        Me.chkPulOut5.UseVisualStyleBackColor = True
        '
        'chkPulOut4
        '
        Me.chkPulOut4.AutoSize = True
        Me.chkPulOut4.Location = New System.Drawing.Point(129, 19)
        Me.chkPulOut4.Name = "chkPulOut4"
        Me.chkPulOut4.Size = New System.Drawing.Size(32, 17)
        Me.chkPulOut4.TabIndex = 3
        Me.chkPulOut4.Text = "4"
        Me.chkPulOut4.UseVisualStyleBackColor = True
        '
        'chkPulOut3
        '
        Me.chkPulOut3.AutoSize = True
        Me.chkPulOut3.Location = New System.Drawing.Point(91, 19)
        Me.chkPulOut3.Name = "chkPulOut3"
        Me.chkPulOut3.Size = New System.Drawing.Size(32, 17)
        Me.chkPulOut3.TabIndex = 2
        Me.chkPulOut3.Text = "3"
        Me.chkPulOut3.UseVisualStyleBackColor = True
        '
        'chkPulOut2
        '
        Me.chkPulOut2.AutoSize = True
        Me.chkPulOut2.Location = New System.Drawing.Point(53, 19)
        Me.chkPulOut2.Name = "chkPulOut2"
        Me.chkPulOut2.Size = New System.Drawing.Size(32, 17)
        Me.chkPulOut2.TabIndex = 1
        Me.chkPulOut2.Text = "2"
        Me.chkPulOut2.UseVisualStyleBackColor = True
        '
        'chkPulOut1
        '
        Me.chkPulOut1.AutoSize = True
        Me.chkPulOut1.Location = New System.Drawing.Point(15, 19)
        Me.chkPulOut1.Name = "chkPulOut1"
        Me.chkPulOut1.Size = New System.Drawing.Size(32, 17)
        Me.chkPulOut1.TabIndex = 0
        Me.chkPulOut1.Text = "1"
        Me.chkPulOut1.UseVisualStyleBackColor = True
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(180, 100)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(74, 23)
        Me.btnOk.TabIndex = 1
        Me.btnOk.Text = "OK"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(260, 100)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(74, 23)
        Me.btnExit.TabIndex = 2
        Me.btnExit.Text = "Annulla"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'OutImp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(346, 135)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(362, 171)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(362, 171)
        Me.Name = "OutImp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BeldeRo - Impostazioni uscite"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.nupDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkPulOut3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPulOut2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPulOut1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPulOut8 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPulOut6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPulOut5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPulOut4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPulOut7 As System.Windows.Forms.CheckBox
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnReset As System.Windows.Forms.Button
    Friend WithEvents nupDelay As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblDelay As System.Windows.Forms.Label
End Class
