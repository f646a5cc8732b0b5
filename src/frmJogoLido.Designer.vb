<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmJogoLido
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar lista de componentes.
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

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmJogoLido))
        Me.btnSalvar = New System.Windows.Forms.Button()
        Me.pnlJogo = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lstJogosCalculados = New System.Windows.Forms.ListBox()
        Me.pnlComparar = New System.Windows.Forms.Panel()
        Me.rdAterno = New System.Windows.Forms.RadioButton()
        Me.rdAquadra = New System.Windows.Forms.RadioButton()
        Me.rdAquina = New System.Windows.Forms.RadioButton()
        Me.lblQuadra = New System.Windows.Forms.Label()
        Me.lblQuina = New System.Windows.Forms.Label()
        Me.lblTerno = New System.Windows.Forms.Label()
        Me.dvwAcerto = New System.Windows.Forms.DataGridView()
        Me.txtAcerto = New System.Windows.Forms.TextBox()
        Me.btnPrintVolante = New System.Windows.Forms.Button()
        Me.btnPrintListagem = New System.Windows.Forms.Button()
        Me.btnCompara = New System.Windows.Forms.Button()
        Me.pnlJogo.SuspendLayout()
        Me.pnlComparar.SuspendLayout()
        CType(Me.dvwAcerto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnSalvar
        '
        Me.btnSalvar.BackColor = System.Drawing.Color.Transparent
        Me.btnSalvar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSalvar.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalvar.Location = New System.Drawing.Point(35, 24)
        Me.btnSalvar.Name = "btnSalvar"
        Me.btnSalvar.Size = New System.Drawing.Size(178, 48)
        Me.btnSalvar.TabIndex = 84
        Me.btnSalvar.Text = "Salvar Jogos Selecionados"
        Me.btnSalvar.UseVisualStyleBackColor = False
        '
        'pnlJogo
        '
        Me.pnlJogo.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.pnlJogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlJogo.Controls.Add(Me.Label10)
        Me.pnlJogo.Controls.Add(Me.lstJogosCalculados)
        Me.pnlJogo.Location = New System.Drawing.Point(9, 78)
        Me.pnlJogo.Name = "pnlJogo"
        Me.pnlJogo.Size = New System.Drawing.Size(228, 384)
        Me.pnlJogo.TabIndex = 80
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Indigo
        Me.Label10.Location = New System.Drawing.Point(48, 5)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(119, 17)
        Me.Label10.TabIndex = 71
        Me.Label10.Text = "Jogos da quina"
        '
        'lstJogosCalculados
        '
        Me.lstJogosCalculados.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstJogosCalculados.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstJogosCalculados.ItemHeight = 15
        Me.lstJogosCalculados.Location = New System.Drawing.Point(6, 30)
        Me.lstJogosCalculados.Name = "lstJogosCalculados"
        Me.lstJogosCalculados.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lstJogosCalculados.Size = New System.Drawing.Size(210, 347)
        Me.lstJogosCalculados.TabIndex = 48
        Me.lstJogosCalculados.TabStop = False
        '
        'pnlComparar
        '
        Me.pnlComparar.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.pnlComparar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlComparar.Controls.Add(Me.rdAterno)
        Me.pnlComparar.Controls.Add(Me.rdAquadra)
        Me.pnlComparar.Controls.Add(Me.rdAquina)
        Me.pnlComparar.Controls.Add(Me.lblQuadra)
        Me.pnlComparar.Controls.Add(Me.lblQuina)
        Me.pnlComparar.Controls.Add(Me.lblTerno)
        Me.pnlComparar.Controls.Add(Me.dvwAcerto)
        Me.pnlComparar.Controls.Add(Me.txtAcerto)
        Me.pnlComparar.Location = New System.Drawing.Point(459, 78)
        Me.pnlComparar.Name = "pnlComparar"
        Me.pnlComparar.Size = New System.Drawing.Size(266, 385)
        Me.pnlComparar.TabIndex = 81
        '
        'rdAterno
        '
        Me.rdAterno.AutoSize = True
        Me.rdAterno.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdAterno.Location = New System.Drawing.Point(34, 49)
        Me.rdAterno.Name = "rdAterno"
        Me.rdAterno.Size = New System.Drawing.Size(84, 21)
        Me.rdAterno.TabIndex = 80
        Me.rdAterno.Text = "Terno..:"
        '
        'rdAquadra
        '
        Me.rdAquadra.AutoSize = True
        Me.rdAquadra.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdAquadra.Location = New System.Drawing.Point(34, 30)
        Me.rdAquadra.Name = "rdAquadra"
        Me.rdAquadra.Size = New System.Drawing.Size(85, 21)
        Me.rdAquadra.TabIndex = 79
        Me.rdAquadra.Text = "Quadra:"
        '
        'rdAquina
        '
        Me.rdAquina.AutoSize = True
        Me.rdAquina.Checked = True
        Me.rdAquina.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdAquina.Location = New System.Drawing.Point(34, 12)
        Me.rdAquina.Name = "rdAquina"
        Me.rdAquina.Size = New System.Drawing.Size(84, 21)
        Me.rdAquina.TabIndex = 78
        Me.rdAquina.TabStop = True
        Me.rdAquina.Text = "Quina..:"
        '
        'lblQuadra
        '
        Me.lblQuadra.AutoSize = True
        Me.lblQuadra.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuadra.ForeColor = System.Drawing.Color.Indigo
        Me.lblQuadra.Location = New System.Drawing.Point(121, 33)
        Me.lblQuadra.Name = "lblQuadra"
        Me.lblQuadra.Size = New System.Drawing.Size(79, 17)
        Me.lblQuadra.TabIndex = 77
        Me.lblQuadra.Text = "lblQuadra"
        '
        'lblQuina
        '
        Me.lblQuina.AutoSize = True
        Me.lblQuina.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuina.ForeColor = System.Drawing.Color.Indigo
        Me.lblQuina.Location = New System.Drawing.Point(121, 15)
        Me.lblQuina.Name = "lblQuina"
        Me.lblQuina.Size = New System.Drawing.Size(68, 17)
        Me.lblQuina.TabIndex = 76
        Me.lblQuina.Text = "lblQuina"
        '
        'lblTerno
        '
        Me.lblTerno.AutoSize = True
        Me.lblTerno.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTerno.ForeColor = System.Drawing.Color.Indigo
        Me.lblTerno.Location = New System.Drawing.Point(121, 51)
        Me.lblTerno.Name = "lblTerno"
        Me.lblTerno.Size = New System.Drawing.Size(68, 17)
        Me.lblTerno.TabIndex = 75
        Me.lblTerno.Text = "lblTerno"
        '
        'dvwAcerto
        '
        Me.dvwAcerto.AllowUserToAddRows = False
        Me.dvwAcerto.AllowUserToDeleteRows = False
        Me.dvwAcerto.AllowUserToResizeRows = False
        Me.dvwAcerto.BackgroundColor = System.Drawing.Color.White
        Me.dvwAcerto.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dvwAcerto.DefaultCellStyle = DataGridViewCellStyle4
        Me.dvwAcerto.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dvwAcerto.Location = New System.Drawing.Point(7, 77)
        Me.dvwAcerto.MultiSelect = False
        Me.dvwAcerto.Name = "dvwAcerto"
        Me.dvwAcerto.ReadOnly = True
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.SeaGreen
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dvwAcerto.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.White
        Me.dvwAcerto.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dvwAcerto.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dvwAcerto.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dvwAcerto.Size = New System.Drawing.Size(254, 301)
        Me.dvwAcerto.TabIndex = 74
        '
        'txtAcerto
        '
        Me.txtAcerto.BackColor = System.Drawing.SystemColors.Control
        Me.txtAcerto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAcerto.ForeColor = System.Drawing.Color.DarkGreen
        Me.txtAcerto.Location = New System.Drawing.Point(7, 135)
        Me.txtAcerto.Multiline = True
        Me.txtAcerto.Name = "txtAcerto"
        Me.txtAcerto.ReadOnly = True
        Me.txtAcerto.Size = New System.Drawing.Size(220, 140)
        Me.txtAcerto.TabIndex = 70
        Me.txtAcerto.Text = resources.GetString("txtAcerto.Text")
        '
        'btnPrintVolante
        '
        Me.btnPrintVolante.BackColor = System.Drawing.Color.Transparent
        Me.btnPrintVolante.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPrintVolante.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrintVolante.Location = New System.Drawing.Point(252, 226)
        Me.btnPrintVolante.Name = "btnPrintVolante"
        Me.btnPrintVolante.Size = New System.Drawing.Size(178, 49)
        Me.btnPrintVolante.TabIndex = 83
        Me.btnPrintVolante.Text = "Imprimir Volantes"
        Me.btnPrintVolante.UseVisualStyleBackColor = False
        '
        'btnPrintListagem
        '
        Me.btnPrintListagem.BackColor = System.Drawing.Color.Transparent
        Me.btnPrintListagem.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPrintListagem.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrintListagem.Location = New System.Drawing.Point(252, 126)
        Me.btnPrintListagem.Name = "btnPrintListagem"
        Me.btnPrintListagem.Size = New System.Drawing.Size(178, 49)
        Me.btnPrintListagem.TabIndex = 82
        Me.btnPrintListagem.Text = "Imprimir Listagem"
        Me.btnPrintListagem.UseVisualStyleBackColor = False
        '
        'btnCompara
        '
        Me.btnCompara.BackColor = System.Drawing.Color.Transparent
        Me.btnCompara.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCompara.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCompara.Location = New System.Drawing.Point(509, 24)
        Me.btnCompara.Name = "btnCompara"
        Me.btnCompara.Size = New System.Drawing.Size(178, 48)
        Me.btnCompara.TabIndex = 79
        Me.btnCompara.Text = "Comparar com os Resultados "
        Me.btnCompara.UseVisualStyleBackColor = False
        '
        'frmJogoLido
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(733, 478)
        Me.Controls.Add(Me.btnSalvar)
        Me.Controls.Add(Me.pnlJogo)
        Me.Controls.Add(Me.pnlComparar)
        Me.Controls.Add(Me.btnPrintVolante)
        Me.Controls.Add(Me.btnPrintListagem)
        Me.Controls.Add(Me.btnCompara)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmJogoLido"
        Me.Text = "QuinaMax *"
        Me.pnlJogo.ResumeLayout(False)
        Me.pnlJogo.PerformLayout()
        Me.pnlComparar.ResumeLayout(False)
        Me.pnlComparar.PerformLayout()
        CType(Me.dvwAcerto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnSalvar As System.Windows.Forms.Button
    Friend WithEvents pnlJogo As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Private WithEvents lstJogosCalculados As System.Windows.Forms.ListBox
    Friend WithEvents pnlComparar As System.Windows.Forms.Panel
    Friend WithEvents dvwAcerto As System.Windows.Forms.DataGridView
    Friend WithEvents txtAcerto As System.Windows.Forms.TextBox
    Friend WithEvents btnPrintVolante As System.Windows.Forms.Button
    Friend WithEvents btnPrintListagem As System.Windows.Forms.Button
    Friend WithEvents btnCompara As System.Windows.Forms.Button
    Friend WithEvents rdAterno As System.Windows.Forms.RadioButton
    Friend WithEvents rdAquadra As System.Windows.Forms.RadioButton
    Friend WithEvents rdAquina As System.Windows.Forms.RadioButton
    Friend WithEvents lblQuadra As System.Windows.Forms.Label
    Friend WithEvents lblQuina As System.Windows.Forms.Label
    Friend WithEvents lblTerno As System.Windows.Forms.Label
End Class
