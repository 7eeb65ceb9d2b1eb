<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SearchForm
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
    'Non modificarla mediante l'editor del codice sorgente.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SearchForm))
        Me.grpSearch = New System.Windows.Forms.GroupBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lblMasterAddrValue = New System.Windows.Forms.Label
        Me.lbltxtMastadr = New System.Windows.Forms.Label
        Me.lblValueVel = New System.Windows.Forms.Label
        Me.lbltxtVel = New System.Windows.Forms.Label
        Me.lblComValue = New System.Windows.Forms.Label
        Me.lblTxtCom = New System.Windows.Forms.Label
        Me.lblIndex = New System.Windows.Forms.Label
        Me.lblValueDisRiv = New System.Windows.Forms.Label
        Me.lbltxtDispRiv = New System.Windows.Forms.Label
        Me.lblTitle = New System.Windows.Forms.Label
        Me.prgOperation = New System.Windows.Forms.ProgressBar
        Me.tmrClose = New System.Windows.Forms.Timer(Me.components)
        Me.tmrSearchDelay = New System.Windows.Forms.Timer(Me.components)
        Me.grpSearch.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpSearch
        '
        Me.grpSearch.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpSearch.AutoSize = True
        Me.grpSearch.BackColor = System.Drawing.SystemColors.Control
        Me.grpSearch.Controls.Add(Me.PictureBox1)
        Me.grpSearch.Controls.Add(Me.lblMasterAddrValue)
        Me.grpSearch.Controls.Add(Me.lbltxtMastadr)
        Me.grpSearch.Controls.Add(Me.lblValueVel)
        Me.grpSearch.Controls.Add(Me.lbltxtVel)
        Me.grpSearch.Controls.Add(Me.lblComValue)
        Me.grpSearch.Controls.Add(Me.lblTxtCom)
        Me.grpSearch.Controls.Add(Me.lblIndex)
        Me.grpSearch.Controls.Add(Me.lblValueDisRiv)
        Me.grpSearch.Controls.Add(Me.lbltxtDispRiv)
        Me.grpSearch.Controls.Add(Me.lblTitle)
        Me.grpSearch.Controls.Add(Me.prgOperation)
        Me.grpSearch.Location = New System.Drawing.Point(12, 12)
        Me.grpSearch.Name = "grpSearch"
        Me.grpSearch.Size = New System.Drawing.Size(497, 299)
        Me.grpSearch.TabIndex = 0
        Me.grpSearch.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(165, 34)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(166, 159)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 12
        Me.PictureBox1.TabStop = False
        '
        'lblMasterAddrValue
        '
        Me.lblMasterAddrValue.AutoSize = True
        Me.lblMasterAddrValue.Location = New System.Drawing.Point(99, 254)
        Me.lblMasterAddrValue.Name = "lblMasterAddrValue"
        Me.lblMasterAddrValue.Size = New System.Drawing.Size(0, 13)
        Me.lblMasterAddrValue.TabIndex = 11
        '
        'lbltxtMastadr
        '
        Me.lbltxtMastadr.AutoSize = True
        Me.lbltxtMastadr.Location = New System.Drawing.Point(11, 254)
        Me.lbltxtMastadr.Name = "lbltxtMastadr"
        Me.lbltxtMastadr.Size = New System.Drawing.Size(82, 13)
        Me.lbltxtMastadr.TabIndex = 10
        Me.lbltxtMastadr.Text = "Indirizzo master:"
        '
        'lblValueVel
        '
        Me.lblValueVel.AutoSize = True
        Me.lblValueVel.Location = New System.Drawing.Point(49, 242)
        Me.lblValueVel.Name = "lblValueVel"
        Me.lblValueVel.Size = New System.Drawing.Size(0, 13)
        Me.lblValueVel.TabIndex = 9
        '
        'lbltxtVel
        '
        Me.lbltxtVel.AutoSize = True
        Me.lbltxtVel.Location = New System.Drawing.Point(11, 242)
        Me.lbltxtVel.Name = "lbltxtVel"
        Me.lbltxtVel.Size = New System.Drawing.Size(32, 13)
        Me.lbltxtVel.TabIndex = 8
        Me.lbltxtVel.Text = "Bit/s:"
        '
        'lblComValue
        '
        Me.lblComValue.AutoSize = True
        Me.lblComValue.Location = New System.Drawing.Point(52, 229)
        Me.lblComValue.Name = "lblComValue"
        Me.lblComValue.Size = New System.Drawing.Size(0, 13)
        Me.lblComValue.TabIndex = 7
        '
        'lblTxtCom
        '
        Me.lblTxtCom.AutoSize = True
        Me.lblTxtCom.Location = New System.Drawing.Point(11, 229)
        Me.lblTxtCom.Name = "lblTxtCom"
        Me.lblTxtCom.Size = New System.Drawing.Size(35, 13)
        Me.lblTxtCom.TabIndex = 6
        Me.lblTxtCom.Text = "Porta:"
        '
        'lblIndex
        '
        Me.lblIndex.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIndex.Location = New System.Drawing.Point(150, 229)
        Me.lblIndex.Name = "lblIndex"
        Me.lblIndex.Size = New System.Drawing.Size(200, 25)
        Me.lblIndex.TabIndex = 4
        Me.lblIndex.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblValueDisRiv
        '
        Me.lblValueDisRiv.AutoSize = True
        Me.lblValueDisRiv.Location = New System.Drawing.Point(135, 267)
        Me.lblValueDisRiv.Name = "lblValueDisRiv"
        Me.lblValueDisRiv.Size = New System.Drawing.Size(0, 13)
        Me.lblValueDisRiv.TabIndex = 3
        '
        'lbltxtDispRiv
        '
        Me.lbltxtDispRiv.AutoSize = True
        Me.lbltxtDispRiv.Location = New System.Drawing.Point(11, 267)
        Me.lbltxtDispRiv.Name = "lbltxtDispRiv"
        Me.lbltxtDispRiv.Size = New System.Drawing.Size(118, 13)
        Me.lbltxtDispRiv.TabIndex = 2
        Me.lbltxtDispRiv.Text = "Dispositivi slave rilevati:"
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(6, 16)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(401, 18)
        Me.lblTitle.TabIndex = 1
        Me.lblTitle.Text = "BeldeRo Controller - Ricerca dispositivi nel bus in corso..."
        '
        'prgOperation
        '
        Me.prgOperation.Location = New System.Drawing.Point(6, 199)
        Me.prgOperation.Maximum = 254
        Me.prgOperation.Name = "prgOperation"
        Me.prgOperation.Size = New System.Drawing.Size(485, 27)
        Me.prgOperation.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.prgOperation.TabIndex = 0
        '
        'tmrClose
        '
        Me.tmrClose.Interval = 1000
        '
        'tmrSearchDelay
        '
        Me.tmrSearchDelay.Interval = 1
        '
        'SearchForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(521, 323)
        Me.ControlBox = False
        Me.Controls.Add(Me.grpSearch)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(521, 323)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(521, 323)
        Me.Name = "SearchForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ricerca dispositivi..."
        Me.TopMost = True
        Me.grpSearch.ResumeLayout(False)
        Me.grpSearch.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grpSearch As System.Windows.Forms.GroupBox
    Friend WithEvents prgOperation As System.Windows.Forms.ProgressBar
    Friend WithEvents lbltxtDispRiv As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents tmrSearchDelay As System.Windows.Forms.Timer
    Friend WithEvents lbltxtVel As System.Windows.Forms.Label
    Friend WithEvents lblComValue As System.Windows.Forms.Label
    Friend WithEvents lblTxtCom As System.Windows.Forms.Label
    Friend WithEvents lblValueVel As System.Windows.Forms.Label
    Friend WithEvents lblMasterAddrValue As System.Windows.Forms.Label
    Friend WithEvents lbltxtMastadr As System.Windows.Forms.Label
    Public WithEvents lblIndex As System.Windows.Forms.Label
    Public WithEvents lblValueDisRiv As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents tmrClose As System.Windows.Forms.Timer
End Class
