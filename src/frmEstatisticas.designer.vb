<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEstatisticas
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEstatisticas))
        Me.dgvMaisSairam = New System.Windows.Forms.DataGridView()
        Me.Dezenas = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Data = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sorteio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvResultado = New System.Windows.Forms.DataGridView()
        Me.lblResultado = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblMais = New System.Windows.Forms.Label()
        Me.dgvAme = New System.Windows.Forms.DataGridView()
        Me.lblAme = New System.Windows.Forms.Label()
        Me.dgvCriterioMais = New System.Windows.Forms.DataGridView()
        Me.lblCriterio = New System.Windows.Forms.Label()
        Me.btnSair = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnRefazer = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.mskFinal = New System.Windows.Forms.MaskedTextBox()
        Me.mskInicial = New System.Windows.Forms.MaskedTextBox()
        Me.pnlLinha = New System.Windows.Forms.Panel()
        Me.lblBarra = New System.Windows.Forms.Label()
        Me.pnlEstatistica = New System.Windows.Forms.Panel()
        Me.dgvDuplaMais = New System.Windows.Forms.DataGridView()
        Me.lblDupla = New System.Windows.Forms.Label()
        Me.lblParImpar = New System.Windows.Forms.Label()
        Me.dgvParImpar = New System.Windows.Forms.DataGridView()
        Me.pnlBtn = New System.Windows.Forms.Panel()
        Me.btnSobre = New System.Windows.Forms.Button()
        CType(Me.dgvMaisSairam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvResultado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvAme, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvCriterioMais, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.pnlLinha.SuspendLayout()
        Me.pnlEstatistica.SuspendLayout()
        CType(Me.dgvDuplaMais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvParImpar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBtn.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvMaisSairam
        '
        Me.dgvMaisSairam.AllowUserToDeleteRows = False
        Me.dgvMaisSairam.BackgroundColor = System.Drawing.Color.White
        Me.dgvMaisSairam.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvMaisSairam.Location = New System.Drawing.Point(590, 127)
        Me.dgvMaisSairam.Name = "dgvMaisSairam"
        Me.dgvMaisSairam.ReadOnly = True
        Me.dgvMaisSairam.Size = New System.Drawing.Size(121, 418)
        Me.dgvMaisSairam.TabIndex = 1
        '
        'Dezenas
        '
        Me.Dezenas.HeaderText = "  Dezenas"
        Me.Dezenas.Name = "Dezenas"
        Me.Dezenas.ReadOnly = True
        '
        'Data
        '
        Me.Data.HeaderText = "Data"
        Me.Data.Name = "Data"
        Me.Data.ReadOnly = True
        '
        'Sorteio
        '
        Me.Sorteio.HeaderText = "Sorteio"
        Me.Sorteio.Name = "Sorteio"
        Me.Sorteio.ReadOnly = True
        '
        'dgvResultado
        '
        Me.dgvResultado.AllowUserToAddRows = False
        Me.dgvResultado.AllowUserToDeleteRows = False
        Me.dgvResultado.AllowUserToResizeRows = False
        Me.dgvResultado.BackgroundColor = System.Drawing.Color.White
        Me.dgvResultado.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvResultado.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Sorteio, Me.Data, Me.Dezenas})
        Me.dgvResultado.Location = New System.Drawing.Point(8, 127)
        Me.dgvResultado.Name = "dgvResultado"
        Me.dgvResultado.ReadOnly = True
        Me.dgvResultado.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvResultado.Size = New System.Drawing.Size(350, 418)
        Me.dgvResultado.TabIndex = 2
        '
        'lblResultado
        '
        Me.lblResultado.AutoSize = True
        Me.lblResultado.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResultado.ForeColor = System.Drawing.Color.Indigo
        Me.lblResultado.Location = New System.Drawing.Point(24, 103)
        Me.lblResultado.Name = "lblResultado"
        Me.lblResultado.Size = New System.Drawing.Size(317, 15)
        Me.lblResultado.TabIndex = 3
        Me.lblResultado.Text = "Resultados dos sorteios - Dezenas /linha/coluna"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(26, 9)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(47, 48)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 4
        Me.PictureBox1.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Indigo
        Me.Label2.Location = New System.Drawing.Point(94, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(285, 20)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Quina  -  Resultados e estatísticas"
        '
        'lblMais
        '
        Me.lblMais.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMais.ForeColor = System.Drawing.Color.Indigo
        Me.lblMais.Location = New System.Drawing.Point(586, 94)
        Me.lblMais.Name = "lblMais"
        Me.lblMais.Size = New System.Drawing.Size(125, 30)
        Me.lblMais.TabIndex = 7
        Me.lblMais.Text = "Dezenas " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "que mais sairam"
        Me.lblMais.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dgvAme
        '
        Me.dgvAme.AllowUserToDeleteRows = False
        Me.dgvAme.BackgroundColor = System.Drawing.Color.White
        Me.dgvAme.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvAme.Location = New System.Drawing.Point(718, 387)
        Me.dgvAme.Name = "dgvAme"
        Me.dgvAme.ReadOnly = True
        Me.dgvAme.Size = New System.Drawing.Size(153, 158)
        Me.dgvAme.TabIndex = 8
        '
        'lblAme
        '
        Me.lblAme.AutoSize = True
        Me.lblAme.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAme.ForeColor = System.Drawing.Color.Indigo
        Me.lblAme.Location = New System.Drawing.Point(736, 369)
        Me.lblAme.Name = "lblAme"
        Me.lblAme.Size = New System.Drawing.Size(106, 15)
        Me.lblAme.TabIndex = 9
        Me.lblAme.Text = "Estatística AME"
        '
        'dgvCriterioMais
        '
        Me.dgvCriterioMais.AllowUserToDeleteRows = False
        Me.dgvCriterioMais.BackgroundColor = System.Drawing.Color.White
        Me.dgvCriterioMais.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvCriterioMais.Location = New System.Drawing.Point(364, 127)
        Me.dgvCriterioMais.Name = "dgvCriterioMais"
        Me.dgvCriterioMais.ReadOnly = True
        Me.dgvCriterioMais.Size = New System.Drawing.Size(219, 231)
        Me.dgvCriterioMais.TabIndex = 10
        '
        'lblCriterio
        '
        Me.lblCriterio.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCriterio.ForeColor = System.Drawing.Color.Indigo
        Me.lblCriterio.Location = New System.Drawing.Point(385, 92)
        Me.lblCriterio.Name = "lblCriterio"
        Me.lblCriterio.Size = New System.Drawing.Size(183, 30)
        Me.lblCriterio.TabIndex = 14
        Me.lblCriterio.Text = "Dezenas /Linha/Coluna  que mais sairam"
        Me.lblCriterio.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnSair
        '
        Me.btnSair.BackColor = System.Drawing.Color.Transparent
        Me.btnSair.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSair.Image = CType(resources.GetObject("btnSair.Image"), System.Drawing.Image)
        Me.btnSair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSair.Location = New System.Drawing.Point(209, 7)
        Me.btnSair.Name = "btnSair"
        Me.btnSair.Size = New System.Drawing.Size(89, 34)
        Me.btnSair.TabIndex = 64
        Me.btnSair.Text = "Fechar"
        Me.btnSair.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LavenderBlush
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btnRefazer)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.mskFinal)
        Me.Panel1.Controls.Add(Me.mskInicial)
        Me.Panel1.Location = New System.Drawing.Point(228, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(232, 33)
        Me.Panel1.TabIndex = 66
        Me.Panel1.Visible = False
        '
        'btnRefazer
        '
        Me.btnRefazer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefazer.Image = CType(resources.GetObject("btnRefazer.Image"), System.Drawing.Image)
        Me.btnRefazer.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRefazer.Location = New System.Drawing.Point(139, 13)
        Me.btnRefazer.Name = "btnRefazer"
        Me.btnRefazer.Size = New System.Drawing.Size(81, 24)
        Me.btnRefazer.TabIndex = 65
        Me.btnRefazer.Text = "Refazer"
        Me.btnRefazer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(7, 10)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(54, 26)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "Concurso Final"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(7, -27)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(54, 30)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Concurso Inicial"
        '
        'mskFinal
        '
        Me.mskFinal.BeepOnError = True
        Me.mskFinal.Location = New System.Drawing.Point(61, 13)
        Me.mskFinal.Mask = "####"
        Me.mskFinal.Name = "mskFinal"
        Me.mskFinal.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.mskFinal.Size = New System.Drawing.Size(62, 20)
        Me.mskFinal.TabIndex = 1
        '
        'mskInicial
        '
        Me.mskInicial.BeepOnError = True
        Me.mskInicial.Location = New System.Drawing.Point(62, -21)
        Me.mskInicial.Mask = "####"
        Me.mskInicial.Name = "mskInicial"
        Me.mskInicial.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.mskInicial.Size = New System.Drawing.Size(62, 20)
        Me.mskInicial.TabIndex = 0
        '
        'pnlLinha
        '
        Me.pnlLinha.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.pnlLinha.Controls.Add(Me.lblBarra)
        Me.pnlLinha.Location = New System.Drawing.Point(10, 65)
        Me.pnlLinha.Name = "pnlLinha"
        Me.pnlLinha.Size = New System.Drawing.Size(895, 25)
        Me.pnlLinha.TabIndex = 67
        '
        'lblBarra
        '
        Me.lblBarra.AutoSize = True
        Me.lblBarra.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBarra.ForeColor = System.Drawing.Color.White
        Me.lblBarra.Location = New System.Drawing.Point(317, 4)
        Me.lblBarra.Name = "lblBarra"
        Me.lblBarra.Size = New System.Drawing.Size(487, 15)
        Me.lblBarra.TabIndex = 4
        Me.lblBarra.Text = "Clique no título da coluna para orderná-la. Clique novamente para inverter."
        '
        'pnlEstatistica
        '
        Me.pnlEstatistica.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.pnlEstatistica.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlEstatistica.Controls.Add(Me.dgvDuplaMais)
        Me.pnlEstatistica.Controls.Add(Me.lblDupla)
        Me.pnlEstatistica.Controls.Add(Me.lblParImpar)
        Me.pnlEstatistica.Controls.Add(Me.dgvParImpar)
        Me.pnlEstatistica.Controls.Add(Me.pnlBtn)
        Me.pnlEstatistica.Controls.Add(Me.dgvResultado)
        Me.pnlEstatistica.Controls.Add(Me.pnlLinha)
        Me.pnlEstatistica.Controls.Add(Me.Panel1)
        Me.pnlEstatistica.Controls.Add(Me.lblResultado)
        Me.pnlEstatistica.Controls.Add(Me.dgvCriterioMais)
        Me.pnlEstatistica.Controls.Add(Me.lblCriterio)
        Me.pnlEstatistica.Controls.Add(Me.dgvMaisSairam)
        Me.pnlEstatistica.Controls.Add(Me.lblMais)
        Me.pnlEstatistica.Controls.Add(Me.Label2)
        Me.pnlEstatistica.Controls.Add(Me.lblAme)
        Me.pnlEstatistica.Controls.Add(Me.PictureBox1)
        Me.pnlEstatistica.Controls.Add(Me.dgvAme)
        Me.pnlEstatistica.Location = New System.Drawing.Point(5, 5)
        Me.pnlEstatistica.Name = "pnlEstatistica"
        Me.pnlEstatistica.Size = New System.Drawing.Size(920, 550)
        Me.pnlEstatistica.TabIndex = 71
        '
        'dgvDuplaMais
        '
        Me.dgvDuplaMais.AllowUserToDeleteRows = False
        Me.dgvDuplaMais.BackgroundColor = System.Drawing.Color.White
        Me.dgvDuplaMais.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDuplaMais.Location = New System.Drawing.Point(718, 127)
        Me.dgvDuplaMais.Name = "dgvDuplaMais"
        Me.dgvDuplaMais.ReadOnly = True
        Me.dgvDuplaMais.Size = New System.Drawing.Size(153, 231)
        Me.dgvDuplaMais.TabIndex = 72
        '
        'lblDupla
        '
        Me.lblDupla.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDupla.ForeColor = System.Drawing.Color.Indigo
        Me.lblDupla.Location = New System.Drawing.Point(725, 94)
        Me.lblDupla.Name = "lblDupla"
        Me.lblDupla.Size = New System.Drawing.Size(125, 30)
        Me.lblDupla.TabIndex = 73
        Me.lblDupla.Text = "Duplas " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "que mais sairam"
        Me.lblDupla.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblParImpar
        '
        Me.lblParImpar.AutoSize = True
        Me.lblParImpar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblParImpar.ForeColor = System.Drawing.Color.Indigo
        Me.lblParImpar.Location = New System.Drawing.Point(409, 369)
        Me.lblParImpar.Name = "lblParImpar"
        Me.lblParImpar.Size = New System.Drawing.Size(111, 15)
        Me.lblParImpar.TabIndex = 71
        Me.lblParImpar.Text = "Pares x Ímpares"
        Me.lblParImpar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dgvParImpar
        '
        Me.dgvParImpar.AllowUserToDeleteRows = False
        Me.dgvParImpar.BackgroundColor = System.Drawing.Color.White
        Me.dgvParImpar.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvParImpar.Location = New System.Drawing.Point(364, 387)
        Me.dgvParImpar.Name = "dgvParImpar"
        Me.dgvParImpar.ReadOnly = True
        Me.dgvParImpar.Size = New System.Drawing.Size(219, 158)
        Me.dgvParImpar.TabIndex = 70
        '
        'pnlBtn
        '
        Me.pnlBtn.Controls.Add(Me.btnSair)
        Me.pnlBtn.Controls.Add(Me.btnSobre)
        Me.pnlBtn.Location = New System.Drawing.Point(573, 5)
        Me.pnlBtn.Name = "pnlBtn"
        Me.pnlBtn.Size = New System.Drawing.Size(332, 54)
        Me.pnlBtn.TabIndex = 69
        '
        'btnSobre
        '
        Me.btnSobre.BackColor = System.Drawing.Color.Transparent
        Me.btnSobre.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSobre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSobre.Image = CType(resources.GetObject("btnSobre.Image"), System.Drawing.Image)
        Me.btnSobre.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSobre.Location = New System.Drawing.Point(3, 5)
        Me.btnSobre.Name = "btnSobre"
        Me.btnSobre.Size = New System.Drawing.Size(121, 46)
        Me.btnSobre.TabIndex = 68
        Me.btnSobre.Text = "Sobre" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Estatísticas"
        Me.btnSobre.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSobre.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSobre.UseVisualStyleBackColor = False
        '
        'frmEstatisticas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(937, 567)
        Me.Controls.Add(Me.pnlEstatistica)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmEstatisticas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "QuinaMax  -  Estatísticas dos resultados..."
        CType(Me.dgvMaisSairam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvResultado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvAme, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvCriterioMais, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pnlLinha.ResumeLayout(False)
        Me.pnlLinha.PerformLayout()
        Me.pnlEstatistica.ResumeLayout(False)
        Me.pnlEstatistica.PerformLayout()
        CType(Me.dgvDuplaMais, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvParImpar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBtn.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgvMaisSairam As System.Windows.Forms.DataGridView
    Friend WithEvents Dezenas As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Data As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Sorteio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvResultado As System.Windows.Forms.DataGridView
    Friend WithEvents lblResultado As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblMais As System.Windows.Forms.Label
    Friend WithEvents dgvAme As System.Windows.Forms.DataGridView
    Friend WithEvents lblAme As System.Windows.Forms.Label
    Friend WithEvents dgvCriterioMais As System.Windows.Forms.DataGridView
    Friend WithEvents lblCriterio As System.Windows.Forms.Label
    Friend WithEvents btnSair As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents mskFinal As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mskInicial As System.Windows.Forms.MaskedTextBox
    Friend WithEvents btnRefazer As System.Windows.Forms.Button
    Friend WithEvents pnlLinha As System.Windows.Forms.Panel
    Friend WithEvents pnlEstatistica As System.Windows.Forms.Panel
    Friend WithEvents btnSobre As System.Windows.Forms.Button
    Friend WithEvents lblBarra As System.Windows.Forms.Label
    Friend WithEvents pnlBtn As System.Windows.Forms.Panel
    Friend WithEvents dgvParImpar As System.Windows.Forms.DataGridView
    Friend WithEvents lblParImpar As System.Windows.Forms.Label
    Friend WithEvents dgvDuplaMais As System.Windows.Forms.DataGridView
    Friend WithEvents lblDupla As System.Windows.Forms.Label
End Class
