<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StatForm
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
        Me.components = New System.ComponentModel.Container
        Me.lblTitleStat = New System.Windows.Forms.Label
        Me.grpStatBus = New System.Windows.Forms.GroupBox
        Me.lblOpErrValue = New System.Windows.Forms.Label
        Me.lblOpCorrectValue = New System.Windows.Forms.Label
        Me.lblOpErr = New System.Windows.Forms.Label
        Me.lblOpCorrect = New System.Windows.Forms.Label
        Me.lblOpTotVal = New System.Windows.Forms.Label
        Me.lblTotOp = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Button
        Me.tmrDataUpdate = New System.Windows.Forms.Timer(Me.components)
        Me.grpStatBus.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTitleStat
        '
        Me.lblTitleStat.AutoSize = True
        Me.lblTitleStat.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitleStat.Location = New System.Drawing.Point(12, 9)
        Me.lblTitleStat.Name = "lblTitleStat"
        Me.lblTitleStat.Size = New System.Drawing.Size(227, 24)
        Me.lblTitleStat.TabIndex = 0
        Me.lblTitleStat.Text = "Statistiche giorno corrente"
        '
        'grpStatBus
        '
        Me.grpStatBus.Controls.Add(Me.lblOpErrValue)
        Me.grpStatBus.Controls.Add(Me.lblOpCorrectValue)
        Me.grpStatBus.Controls.Add(Me.lblOpErr)
        Me.grpStatBus.Controls.Add(Me.lblOpCorrect)
        Me.grpStatBus.Controls.Add(Me.lblOpTotVal)
        Me.grpStatBus.Controls.Add(Me.lblTotOp)
        Me.grpStatBus.Location = New System.Drawing.Point(12, 41)
        Me.grpStatBus.Name = "grpStatBus"
        Me.grpStatBus.Size = New System.Drawing.Size(226, 94)
        Me.grpStatBus.TabIndex = 1
        Me.grpStatBus.TabStop = False
        Me.grpStatBus.Text = "Comunicazione BUS"
        '
        'lblOpErrValue
        '
        Me.lblOpErrValue.AutoSize = True
        Me.lblOpErrValue.ForeColor = System.Drawing.Color.Red
        Me.lblOpErrValue.Location = New System.Drawing.Point(102, 60)
        Me.lblOpErrValue.Name = "lblOpErrValue"
        Me.lblOpErrValue.Size = New System.Drawing.Size(0, 13)
        Me.lblOpErrValue.TabIndex = 5
        '
        'lblOpCorrectValue
        '
        Me.lblOpCorrectValue.AutoSize = True
        Me.lblOpCorrectValue.ForeColor = System.Drawing.Color.Green
        Me.lblOpCorrectValue.Location = New System.Drawing.Point(111, 43)
        Me.lblOpCorrectValue.Name = "lblOpCorrectValue"
        Me.lblOpCorrectValue.Size = New System.Drawing.Size(0, 13)
        Me.lblOpCorrectValue.TabIndex = 4
        '
        'lblOpErr
        '
        Me.lblOpErr.AutoSize = True
        Me.lblOpErr.ForeColor = System.Drawing.Color.Red
        Me.lblOpErr.Location = New System.Drawing.Point(6, 60)
        Me.lblOpErr.Name = "lblOpErr"
        Me.lblOpErr.Size = New System.Drawing.Size(90, 13)
        Me.lblOpErr.TabIndex = 3
        Me.lblOpErr.Text = "Operazioni errate:"
        '
        'lblOpCorrect
        '
        Me.lblOpCorrect.AutoSize = True
        Me.lblOpCorrect.ForeColor = System.Drawing.Color.Green
        Me.lblOpCorrect.Location = New System.Drawing.Point(6, 43)
        Me.lblOpCorrect.Name = "lblOpCorrect"
        Me.lblOpCorrect.Size = New System.Drawing.Size(99, 13)
        Me.lblOpCorrect.TabIndex = 2
        Me.lblOpCorrect.Text = "Operazioni corrette:"
        '
        'lblOpTotVal
        '
        Me.lblOpTotVal.AutoSize = True
        Me.lblOpTotVal.Location = New System.Drawing.Point(97, 25)
        Me.lblOpTotVal.Name = "lblOpTotVal"
        Me.lblOpTotVal.Size = New System.Drawing.Size(0, 13)
        Me.lblOpTotVal.TabIndex = 1
        '
        'lblTotOp
        '
        Me.lblTotOp.AutoSize = True
        Me.lblTotOp.Location = New System.Drawing.Point(6, 25)
        Me.lblTotOp.Name = "lblTotOp"
        Me.lblTotOp.Size = New System.Drawing.Size(85, 13)
        Me.lblTotOp.TabIndex = 0
        Me.lblTotOp.Text = "Operazioni totali:"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(12, 141)
        Me.btnClose.MaximumSize = New System.Drawing.Size(226, 27)
        Me.btnClose.MinimumSize = New System.Drawing.Size(226, 27)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(226, 27)
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = "&Chiudi"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'tmrDataUpdate
        '
        Me.tmrDataUpdate.Interval = 1000
        '
        'StatForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(250, 176)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.grpStatBus)
        Me.Controls.Add(Me.lblTitleStat)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(266, 214)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(266, 214)
        Me.Name = "StatForm"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Statistiche BeldeRo Controller"
        Me.grpStatBus.ResumeLayout(False)
        Me.grpStatBus.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblTitleStat As System.Windows.Forms.Label
    Friend WithEvents grpStatBus As System.Windows.Forms.GroupBox
    Friend WithEvents lblTotOp As System.Windows.Forms.Label
    Friend WithEvents lblOpTotVal As System.Windows.Forms.Label
    Friend WithEvents lblOpErr As System.Windows.Forms.Label
    Friend WithEvents lblOpCorrect As System.Windows.Forms.Label
    Friend WithEvents lblOpCorrectValue As System.Windows.Forms.Label
    Friend WithEvents lblOpErrValue As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents tmrDataUpdate As System.Windows.Forms.Timer
End Class
