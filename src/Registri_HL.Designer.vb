<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Registri_HL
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
    'Non modificarla con l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Registri_HL))
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnReset_H = New System.Windows.Forms.Button
        Me.chkRegH7 = New System.Windows.Forms.CheckBox
        Me.chkRegH8 = New System.Windows.Forms.CheckBox
        Me.chkRegH6 = New System.Windows.Forms.CheckBox
        Me.chkRegH5 = New System.Windows.Forms.CheckBox
        Me.chkRegH4 = New System.Windows.Forms.CheckBox
        Me.chkRegH3 = New System.Windows.Forms.CheckBox
        Me.chkRegH2 = New System.Windows.Forms.CheckBox
        Me.chkRegH1 = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnReset_L = New System.Windows.Forms.Button
        Me.chkRegL7 = New System.Windows.Forms.CheckBox
        Me.chkRegL8 = New System.Windows.Forms.CheckBox
        Me.chkRegL6 = New System.Windows.Forms.CheckBox
        Me.chkRegL5 = New System.Windows.Forms.CheckBox
        Me.chkRegL4 = New System.Windows.Forms.CheckBox
        Me.chkRegL3 = New System.Windows.Forms.CheckBox
        Me.chkRegL2 = New System.Windows.Forms.CheckBox
        Me.chkRegL1 = New System.Windows.Forms.CheckBox
        Me.btnResetHL = New System.Windows.Forms.Button
        Me.btnChiudi = New System.Windows.Forms.Button
        Me.btnUpdate = New System.Windows.Forms.Button
        Me.tmrUpdate = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnReset_H)
        Me.GroupBox2.Controls.Add(Me.chkRegH7)
        Me.GroupBox2.Controls.Add(Me.chkRegH8)
        Me.GroupBox2.Controls.Add(Me.chkRegH6)
        Me.GroupBox2.Controls.Add(Me.chkRegH5)
        Me.GroupBox2.Controls.Add(Me.chkRegH4)
        Me.GroupBox2.Controls.Add(Me.chkRegH3)
        Me.GroupBox2.Controls.Add(Me.chkRegH2)
        Me.GroupBox2.Controls.Add(Me.chkRegH1)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(322, 73)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Ingressi con transazione da 0 a 1"
        '
        'btnReset_H
        '
        Me.btnReset_H.Location = New System.Drawing.Point(239, 42)
        Me.btnReset_H.Name = "btnReset_H"
        Me.btnReset_H.Size = New System.Drawing.Size(74, 23)
        Me.btnReset_H.TabIndex = 3
        Me.btnReset_H.Text = "RESET"
        Me.btnReset_H.UseVisualStyleBackColor = True
        '
        'chkRegH7
        '
        Me.chkRegH7.AutoCheck = False
        Me.chkRegH7.AutoSize = True
        Me.chkRegH7.Location = New System.Drawing.Point(243, 19)
        Me.chkRegH7.Name = "chkRegH7"
        Me.chkRegH7.Size = New System.Drawing.Size(32, 17)
        Me.chkRegH7.TabIndex = 6
        Me.chkRegH7.Text = "7"
        Me.chkRegH7.UseVisualStyleBackColor = True
        '
        'chkRegH8
        '
        Me.chkRegH8.AutoCheck = False
        Me.chkRegH8.AutoSize = True
        Me.chkRegH8.Location = New System.Drawing.Point(281, 19)
        Me.chkRegH8.Name = "chkRegH8"
        Me.chkRegH8.Size = New System.Drawing.Size(32, 17)
        Me.chkRegH8.TabIndex = 6
        Me.chkRegH8.Text = "8"
        Me.chkRegH8.UseVisualStyleBackColor = True
        '
        'chkRegH6
        '
        Me.chkRegH6.AutoCheck = False
        Me.chkRegH6.AutoSize = True
        Me.chkRegH6.Location = New System.Drawing.Point(205, 19)
        Me.chkRegH6.Name = "chkRegH6"
        Me.chkRegH6.Size = New System.Drawing.Size(32, 17)
        Me.chkRegH6.TabIndex = 5
        Me.chkRegH6.Text = "6"
        Me.chkRegH6.UseVisualStyleBackColor = True
        '
        'chkRegH5
        '
        Me.chkRegH5.AutoCheck = False
        Me.chkRegH5.AutoSize = True
        Me.chkRegH5.Location = New System.Drawing.Point(167, 19)
        Me.chkRegH5.Name = "chkRegH5"
        Me.chkRegH5.Size = New System.Drawing.Size(32, 17)
        Me.chkRegH5.TabIndex = 4
        Me.chkRegH5.Text = "5"
        Me.chkRegH5.UseVisualStyleBackColor = True
        '
        'chkRegH4
        '
        Me.chkRegH4.AutoCheck = False
        Me.chkRegH4.AutoSize = True
        Me.chkRegH4.Location = New System.Drawing.Point(129, 19)
        Me.chkRegH4.Name = "chkRegH4"
        Me.chkRegH4.Size = New System.Drawing.Size(32, 17)
        Me.chkRegH4.TabIndex = 3
        Me.chkRegH4.Text = "4"
        Me.chkRegH4.UseVisualStyleBackColor = True
        '
        'chkRegH3
        '
        Me.chkRegH3.AutoCheck = False
        Me.chkRegH3.AutoSize = True
        Me.chkRegH3.Location = New System.Drawing.Point(91, 19)
        Me.chkRegH3.Name = "chkRegH3"
        Me.chkRegH3.Size = New System.Drawing.Size(32, 17)
        Me.chkRegH3.TabIndex = 2
        Me.chkRegH3.Text = "3"
        Me.chkRegH3.UseVisualStyleBackColor = True
        '
        'chkRegH2
        '
        Me.chkRegH2.AutoCheck = False
        Me.chkRegH2.AutoSize = True
        Me.chkRegH2.Location = New System.Drawing.Point(53, 19)
        Me.chkRegH2.Name = "chkRegH2"
        Me.chkRegH2.Size = New System.Drawing.Size(32, 17)
        Me.chkRegH2.TabIndex = 1
        Me.chkRegH2.Text = "2"
        Me.chkRegH2.UseVisualStyleBackColor = True
        '
        'chkRegH1
        '
        Me.chkRegH1.AutoCheck = False
        Me.chkRegH1.AutoSize = True
        Me.chkRegH1.Location = New System.Drawing.Point(15, 19)
        Me.chkRegH1.Name = "chkRegH1"
        Me.chkRegH1.Size = New System.Drawing.Size(32, 17)
        Me.chkRegH1.TabIndex = 0
        Me.chkRegH1.Text = "1"
        Me.chkRegH1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnReset_L)
        Me.GroupBox1.Controls.Add(Me.chkRegL7)
        Me.GroupBox1.Controls.Add(Me.chkRegL8)
        Me.GroupBox1.Controls.Add(Me.chkRegL6)
        Me.GroupBox1.Controls.Add(Me.chkRegL5)
        Me.GroupBox1.Controls.Add(Me.chkRegL4)
        Me.GroupBox1.Controls.Add(Me.chkRegL3)
        Me.GroupBox1.Controls.Add(Me.chkRegL2)
        Me.GroupBox1.Controls.Add(Me.chkRegL1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 91)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(322, 73)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Ingressi con transazione da 1 a 0"
        '
        'btnReset_L
        '
        Me.btnReset_L.Location = New System.Drawing.Point(239, 42)
        Me.btnReset_L.Name = "btnReset_L"
        Me.btnReset_L.Size = New System.Drawing.Size(74, 23)
        Me.btnReset_L.TabIndex = 3
        Me.btnReset_L.Text = "RESET"
        Me.btnReset_L.UseVisualStyleBackColor = True
        '
        'chkRegL7
        '
        Me.chkRegL7.AutoCheck = False
        Me.chkRegL7.AutoSize = True
        Me.chkRegL7.Location = New System.Drawing.Point(243, 19)
        Me.chkRegL7.Name = "chkRegL7"
        Me.chkRegL7.Size = New System.Drawing.Size(32, 17)
        Me.chkRegL7.TabIndex = 6
        Me.chkRegL7.Text = "7"
        Me.chkRegL7.UseVisualStyleBackColor = True
        '
        'chkRegL8
        '
        Me.chkRegL8.AutoCheck = False
        Me.chkRegL8.AutoSize = True
        Me.chkRegL8.Location = New System.Drawing.Point(281, 19)
        Me.chkRegL8.Name = "chkRegL8"
        Me.chkRegL8.Size = New System.Drawing.Size(32, 17)
        Me.chkRegL8.TabIndex = 6
        Me.chkRegL8.Text = "8"
        Me.chkRegL8.UseVisualStyleBackColor = True
        '
        'chkRegL6
        '
        Me.chkRegL6.AutoCheck = False
        Me.chkRegL6.AutoSize = True
        Me.chkRegL6.Location = New System.Drawing.Point(205, 19)
        Me.chkRegL6.Name = "chkRegL6"
        Me.chkRegL6.Size = New System.Drawing.Size(32, 17)
        Me.chkRegL6.TabIndex = 5
        Me.chkRegL6.Text = "6"
        Me.chkRegL6.UseVisualStyleBackColor = True
        '
        'chkRegL5
        '
        Me.chkRegL5.AutoCheck = False
        Me.chkRegL5.AutoSize = True
        Me.chkRegL5.Location = New System.Drawing.Point(167, 19)
        Me.chkRegL5.Name = "chkRegL5"
        Me.chkRegL5.Size = New System.Drawing.Size(32, 17)
        Me.chkRegL5.TabIndex = 4
        Me.chkRegL5.Text = "5"
        Me.chkRegL5.UseVisualStyleBackColor = True
        '
        'chkRegL4
        '
        Me.chkRegL4.AutoCheck = False
        Me.chkRegL4.AutoSize = True
        Me.chkRegL4.Location = New System.Drawing.Point(129, 19)
        Me.chkRegL4.Name = "chkRegL4"
        Me.chkRegL4.Size = New System.Drawing.Size(32, 17)
        Me.chkRegL4.TabIndex = 3
        Me.chkRegL4.Text = "4"
        Me.chkRegL4.UseVisualStyleBackColor = True
        '
        'chkRegL3
        '
        Me.chkRegL3.AutoCheck = False
        Me.chkRegL3.AutoSize = True
        Me.chkRegL3.Location = New System.Drawing.Point(91, 19)
        Me.chkRegL3.Name = "chkRegL3"
        Me.chkRegL3.Size = New System.Drawing.Size(32, 17)
        Me.chkRegL3.TabIndex = 2
        Me.chkRegL3.Text = "3"
        Me.chkRegL3.UseVisualStyleBackColor = True
        '
        'chkRegL2
        '
        Me.chkRegL2.AutoCheck = False
        Me.chkRegL2.AutoSize = True
        Me.chkRegL2.Location = New System.Drawing.Point(53, 19)
        Me.chkRegL2.Name = "chkRegL2"
        Me.chkRegL2.Size = New System.Drawing.Size(32, 17)
        Me.chkRegL2.TabIndex = 1
        Me.chkRegL2.Text = "2"
        Me.chkRegL2.UseVisualStyleBackColor = True
        '
        'chkRegL1
        '
        Me.chkRegL1.AutoCheck = False
        Me.chkRegL1.AutoSize = True
        Me.chkRegL1.Location = New System.Drawing.Point(15, 19)
        Me.chkRegL1.Name = "chkRegL1"
        Me.chkRegL1.Size = New System.Drawing.Size(32, 17)
        Me.chkRegL1.TabIndex = 0
        Me.chkRegL1.Text = "1"
        Me.chkRegL1.UseVisualStyleBackColor = True
        '
        'btnResetHL
        '
        Me.btnResetHL.Location = New System.Drawing.Point(217, 170)
        Me.btnResetHL.Name = "btnResetHL"
        Me.btnResetHL.Size = New System.Drawing.Size(116, 25)
        Me.btnResetHL.TabIndex = 3
        Me.btnResetHL.Text = "Reset generale"
        Me.btnResetHL.UseVisualStyleBackColor = True
        '
        'btnChiudi
        '
        Me.btnChiudi.Location = New System.Drawing.Point(12, 223)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.Size = New System.Drawing.Size(321, 29)
        Me.btnChiudi.TabIndex = 4
        Me.btnChiudi.Text = "Chiudi"
        Me.btnChiudi.UseVisualStyleBackColor = True
        '
        'btnUpdate
        '
        Me.btnUpdate.Location = New System.Drawing.Point(95, 170)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(116, 25)
        Me.btnUpdate.TabIndex = 5
        Me.btnUpdate.Text = "Aggiorna"
        Me.btnUpdate.UseVisualStyleBackColor = True
        '
        'tmrUpdate
        '
        Me.tmrUpdate.Interval = 1
        '
        'Registri_HL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(345, 264)
        Me.Controls.Add(Me.btnUpdate)
        Me.Controls.Add(Me.btnChiudi)
        Me.Controls.Add(Me.btnResetHL)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(361, 300)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(361, 300)
        Me.Name = "Registri_HL"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Registri HI/LOW"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnReset_H As System.Windows.Forms.Button
    Friend WithEvents chkRegH7 As System.Windows.Forms.CheckBox
    Friend WithEvents chkRegH8 As System.Windows.Forms.CheckBox
    Friend WithEvents chkRegH6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkRegH5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkRegH4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkRegH3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkRegH2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkRegH1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnReset_L As System.Windows.Forms.Button
    Friend WithEvents chkRegL7 As System.Windows.Forms.CheckBox
    Friend WithEvents chkRegL8 As System.Windows.Forms.CheckBox
    Friend WithEvents chkRegL6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkRegL5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkRegL4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkRegL3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkRegL2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkRegL1 As System.Windows.Forms.CheckBox
    Friend WithEvents btnResetHL As System.Windows.Forms.Button
    Friend WithEvents btnChiudi As System.Windows.Forms.Button
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents tmrUpdate As System.Windows.Forms.Timer
End Class
