Partial Class frmMega
    Inherits System.Windows.Forms.Form

    'NOTA: O procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMega))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblTotal = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblNum = New System.Windows.Forms.Label
        Me.btnLimparNum = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.rdDuasDuas = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.rdUmaDuas = New System.Windows.Forms.RadioButton
        Me.rdDuasUma = New System.Windows.Forms.RadioButton
        Me.rdUmaUma = New System.Windows.Forms.RadioButton
        Me.rdTodas = New System.Windows.Forms.RadioButton
        Me.pnlN = New System.Windows.Forms.Panel
        Me.txtModelo = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.rdQuina = New System.Windows.Forms.RadioButton
        Me.rdSena = New System.Windows.Forms.RadioButton
        Me.btnCalcular = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.picDuplaAlt = New System.Windows.Forms.PictureBox
        Me.rtfResultado = New System.Windows.Forms.RichTextBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.dvwAcerto = New System.Windows.Forms.DataGridView
        Me.txtAcerto = New System.Windows.Forms.TextBox
        Me.btnListarAcerto = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.rdAquadra = New System.Windows.Forms.RadioButton
        Me.rdAquina = New System.Windows.Forms.RadioButton
        Me.rdASena = New System.Windows.Forms.RadioButton
        Me.lblQuina = New System.Windows.Forms.Label
        Me.lblSena = New System.Windows.Forms.Label
        Me.lblQuadra = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.pnlS = New System.Windows.Forms.Panel
        Me.Label11 = New System.Windows.Forms.Label
        Me.dgvResultado = New System.Windows.Forms.DataGridView
        Me.Sorteio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Data = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Dezenas = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.pnlSS = New System.Windows.Forms.Panel
        Me.btnCompararUmJogo = New System.Windows.Forms.Button
        Me.txtS = New System.Windows.Forms.TextBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.btnSalvar = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.lblRes = New System.Windows.Forms.Label
        Me.lblRe = New System.Windows.Forms.Label
        Me.btnPrintList = New System.Windows.Forms.Button
        Me.btnCompara = New System.Windows.Forms.Button
        Me.btnPrintVolante = New System.Windows.Forms.Button
        Me.lstJogosCalculados = New System.Windows.Forms.ListBox
        Me.btnFechar = New System.Windows.Forms.Button
        Me.btnAjuda = New System.Windows.Forms.Button
        Me.Panel3.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pnlN.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.picDuplaAlt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.dvwAcerto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlS.SuspendLayout()
        CType(Me.dgvResultado, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.Control
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.Panel7)
        Me.Panel3.Controls.Add(Me.Panel6)
        Me.Panel3.Controls.Add(Me.btnLimparNum)
        Me.Panel3.Controls.Add(Me.Panel2)
        Me.Panel3.Controls.Add(Me.pnlN)
        Me.Panel3.Controls.Add(Me.Panel1)
        Me.Panel3.Controls.Add(Me.btnCalcular)
        Me.Panel3.Location = New System.Drawing.Point(8, 88)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(424, 248)
        Me.Panel3.TabIndex = 50
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Label5)
        Me.Panel7.Controls.Add(Me.lblTotal)
        Me.Panel7.Location = New System.Drawing.Point(160, 8)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(216, 24)
        Me.Panel7.TabIndex = 60
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(0, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 16)
        Me.Label5.TabIndex = 64
        Me.Label5.Text = "Total de Jogos: "
        '
        'lblTotal
        '
        Me.lblTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.ForeColor = System.Drawing.Color.ForestGreen
        Me.lblTotal.Location = New System.Drawing.Point(109, 0)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(112, 16)
        Me.lblTotal.TabIndex = 63
        Me.lblTotal.Text = "00"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Label4)
        Me.Panel6.Controls.Add(Me.lblNum)
        Me.Panel6.Location = New System.Drawing.Point(24, 8)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(128, 24)
        Me.Panel6.TabIndex = 59
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(0, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 16)
        Me.Label4.TabIndex = 61
        Me.Label4.Text = "Dezenas:  "
        '
        'lblNum
        '
        Me.lblNum.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNum.ForeColor = System.Drawing.Color.ForestGreen
        Me.lblNum.Location = New System.Drawing.Point(72, 0)
        Me.lblNum.Name = "lblNum"
        Me.lblNum.Size = New System.Drawing.Size(48, 16)
        Me.lblNum.TabIndex = 60
        Me.lblNum.Text = "00"
        '
        'btnLimparNum
        '
        Me.btnLimparNum.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLimparNum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLimparNum.Location = New System.Drawing.Point(16, 200)
        Me.btnLimparNum.Name = "btnLimparNum"
        Me.btnLimparNum.Size = New System.Drawing.Size(88, 24)
        Me.btnLimparNum.TabIndex = 49
        Me.btnLimparNum.Text = "Limpar "
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.rdDuasDuas)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.rdUmaDuas)
        Me.Panel2.Controls.Add(Me.rdDuasUma)
        Me.Panel2.Controls.Add(Me.rdUmaUma)
        Me.Panel2.Controls.Add(Me.rdTodas)
        Me.Panel2.Location = New System.Drawing.Point(272, 104)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(144, 120)
        Me.Panel2.TabIndex = 48
        '
        'rdDuasDuas
        '
        Me.rdDuasDuas.Location = New System.Drawing.Point(8, 98)
        Me.rdDuasDuas.Name = "rdDuasDuas"
        Me.rdDuasDuas.Size = New System.Drawing.Size(112, 16)
        Me.rdDuasDuas.TabIndex = 10
        Me.rdDuasDuas.Text = "2/linha - 2/coluna"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.ForestGreen
        Me.Label2.Location = New System.Drawing.Point(24, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 16)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Critério:"
        '
        'rdUmaDuas
        '
        Me.rdUmaDuas.Location = New System.Drawing.Point(8, 79)
        Me.rdUmaDuas.Name = "rdUmaDuas"
        Me.rdUmaDuas.Size = New System.Drawing.Size(168, 16)
        Me.rdUmaDuas.TabIndex = 3
        Me.rdUmaDuas.Text = "1/linha - 2/coluna"
        '
        'rdDuasUma
        '
        Me.rdDuasUma.Location = New System.Drawing.Point(8, 60)
        Me.rdDuasUma.Name = "rdDuasUma"
        Me.rdDuasUma.Size = New System.Drawing.Size(168, 16)
        Me.rdDuasUma.TabIndex = 2
        Me.rdDuasUma.Text = "2/linha - 1/coluna"
        '
        'rdUmaUma
        '
        Me.rdUmaUma.Location = New System.Drawing.Point(8, 41)
        Me.rdUmaUma.Name = "rdUmaUma"
        Me.rdUmaUma.Size = New System.Drawing.Size(160, 16)
        Me.rdUmaUma.TabIndex = 1
        Me.rdUmaUma.Text = "1/linha - 1/coluna"
        '
        'rdTodas
        '
        Me.rdTodas.Checked = True
        Me.rdTodas.Location = New System.Drawing.Point(8, 22)
        Me.rdTodas.Name = "rdTodas"
        Me.rdTodas.Size = New System.Drawing.Size(176, 16)
        Me.rdTodas.TabIndex = 0
        Me.rdTodas.TabStop = True
        Me.rdTodas.Text = "Todas as combinações"
        '
        'pnlN
        '
        Me.pnlN.BackColor = System.Drawing.Color.White
        Me.pnlN.Controls.Add(Me.txtModelo)
        Me.pnlN.Location = New System.Drawing.Point(12, 40)
        Me.pnlN.Name = "pnlN"
        Me.pnlN.Size = New System.Drawing.Size(252, 148)
        Me.pnlN.TabIndex = 46
        '
        'txtModelo
        '
        Me.txtModelo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtModelo.Location = New System.Drawing.Point(0, 0)
        Me.txtModelo.MaxLength = 2
        Me.txtModelo.Name = "txtModelo"
        Me.txtModelo.Size = New System.Drawing.Size(24, 22)
        Me.txtModelo.TabIndex = 7
        Me.txtModelo.Text = "50"
        Me.txtModelo.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.rdQuina)
        Me.Panel1.Controls.Add(Me.rdSena)
        Me.Panel1.Location = New System.Drawing.Point(272, 40)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(144, 52)
        Me.Panel1.TabIndex = 47
        '
        'rdQuina
        '
        Me.rdQuina.Enabled = False
        Me.rdQuina.Location = New System.Drawing.Point(8, 32)
        Me.rdQuina.Name = "rdQuina"
        Me.rdQuina.Size = New System.Drawing.Size(104, 16)
        Me.rdQuina.TabIndex = 1
        Me.rdQuina.Text = "Quina Fechada"
        '
        'rdSena
        '
        Me.rdSena.Checked = True
        Me.rdSena.Location = New System.Drawing.Point(8, 8)
        Me.rdSena.Name = "rdSena"
        Me.rdSena.Size = New System.Drawing.Size(112, 16)
        Me.rdSena.TabIndex = 0
        Me.rdSena.TabStop = True
        Me.rdSena.Text = "Sena Fechada"
        '
        'btnCalcular
        '
        Me.btnCalcular.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCalcular.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCalcular.Location = New System.Drawing.Point(128, 200)
        Me.btnCalcular.Name = "btnCalcular"
        Me.btnCalcular.Size = New System.Drawing.Size(136, 24)
        Me.btnCalcular.TabIndex = 45
        Me.btnCalcular.Text = "Calcular Jogos."
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.ForestGreen
        Me.Label1.Location = New System.Drawing.Point(24, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(328, 16)
        Me.Label1.TabIndex = 52
        Me.Label1.Text = "Marque, no mínimo, 6 dezenas e clique Calcular Jogos."
        '
        'picDuplaAlt
        '
        Me.picDuplaAlt.Image = CType(resources.GetObject("picDuplaAlt.Image"), System.Drawing.Image)
        Me.picDuplaAlt.Location = New System.Drawing.Point(24, 8)
        Me.picDuplaAlt.Name = "picDuplaAlt"
        Me.picDuplaAlt.Size = New System.Drawing.Size(189, 52)
        Me.picDuplaAlt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picDuplaAlt.TabIndex = 51
        Me.picDuplaAlt.TabStop = False
        '
        'rtfResultado
        '
        Me.rtfResultado.Location = New System.Drawing.Point(648, 400)
        Me.rtfResultado.Name = "rtfResultado"
        Me.rtfResultado.Size = New System.Drawing.Size(64, 72)
        Me.rtfResultado.TabIndex = 60
        Me.rtfResultado.Text = "rtfResultado"
        Me.rtfResultado.Visible = False
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.dvwAcerto)
        Me.Panel4.Controls.Add(Me.txtAcerto)
        Me.Panel4.Controls.Add(Me.btnListarAcerto)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.rdAquadra)
        Me.Panel4.Controls.Add(Me.rdAquina)
        Me.Panel4.Controls.Add(Me.rdASena)
        Me.Panel4.Controls.Add(Me.lblQuina)
        Me.Panel4.Controls.Add(Me.lblSena)
        Me.Panel4.Controls.Add(Me.lblQuadra)
        Me.Panel4.Controls.Add(Me.Label8)
        Me.Panel4.Controls.Add(Me.Label7)
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Location = New System.Drawing.Point(448, 352)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(312, 144)
        Me.Panel4.TabIndex = 61
        '
        'dvwAcerto
        '
        Me.dvwAcerto.AllowUserToAddRows = False
        Me.dvwAcerto.AllowUserToDeleteRows = False
        Me.dvwAcerto.AllowUserToResizeRows = False
        Me.dvwAcerto.BackgroundColor = System.Drawing.Color.White
        Me.dvwAcerto.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.SeaGreen
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dvwAcerto.DefaultCellStyle = DataGridViewCellStyle1
        Me.dvwAcerto.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dvwAcerto.Location = New System.Drawing.Point(103, 6)
        Me.dvwAcerto.MultiSelect = False
        Me.dvwAcerto.Name = "dvwAcerto"
        Me.dvwAcerto.ReadOnly = True
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.SeaGreen
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dvwAcerto.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        Me.dvwAcerto.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dvwAcerto.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dvwAcerto.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dvwAcerto.Size = New System.Drawing.Size(200, 129)
        Me.dvwAcerto.TabIndex = 74
        '
        'txtAcerto
        '
        Me.txtAcerto.BackColor = System.Drawing.SystemColors.Control
        Me.txtAcerto.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAcerto.ForeColor = System.Drawing.Color.DarkGreen
        Me.txtAcerto.Location = New System.Drawing.Point(113, 24)
        Me.txtAcerto.Multiline = True
        Me.txtAcerto.Name = "txtAcerto"
        Me.txtAcerto.ReadOnly = True
        Me.txtAcerto.Size = New System.Drawing.Size(192, 112)
        Me.txtAcerto.TabIndex = 70
        Me.txtAcerto.Text = resources.GetString("txtAcerto.Text")
        '
        'btnListarAcerto
        '
        Me.btnListarAcerto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnListarAcerto.Location = New System.Drawing.Point(144, 64)
        Me.btnListarAcerto.Name = "btnListarAcerto"
        Me.btnListarAcerto.Size = New System.Drawing.Size(112, 24)
        Me.btnListarAcerto.TabIndex = 69
        Me.btnListarAcerto.Text = "Listar acertos"
        Me.btnListarAcerto.Visible = False
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label3.Location = New System.Drawing.Point(8, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 30)
        Me.Label3.TabIndex = 67
        Me.Label3.Text = "Resultados da comparação"
        '
        'rdAquadra
        '
        Me.rdAquadra.Location = New System.Drawing.Point(8, 96)
        Me.rdAquadra.Name = "rdAquadra"
        Me.rdAquadra.Size = New System.Drawing.Size(16, 16)
        Me.rdAquadra.TabIndex = 66
        Me.rdAquadra.Text = "RadioButton3"
        '
        'rdAquina
        '
        Me.rdAquina.Location = New System.Drawing.Point(8, 72)
        Me.rdAquina.Name = "rdAquina"
        Me.rdAquina.Size = New System.Drawing.Size(16, 16)
        Me.rdAquina.TabIndex = 65
        Me.rdAquina.Text = "RadioButton2"
        '
        'rdASena
        '
        Me.rdASena.Checked = True
        Me.rdASena.Location = New System.Drawing.Point(8, 48)
        Me.rdASena.Name = "rdASena"
        Me.rdASena.Size = New System.Drawing.Size(16, 16)
        Me.rdASena.TabIndex = 64
        Me.rdASena.TabStop = True
        Me.rdASena.Text = "RadioButton1"
        '
        'lblQuina
        '
        Me.lblQuina.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuina.ForeColor = System.Drawing.Color.ForestGreen
        Me.lblQuina.Location = New System.Drawing.Point(72, 72)
        Me.lblQuina.Name = "lblQuina"
        Me.lblQuina.Size = New System.Drawing.Size(48, 16)
        Me.lblQuina.TabIndex = 63
        Me.lblQuina.Text = "lblQuina"
        '
        'lblSena
        '
        Me.lblSena.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSena.ForeColor = System.Drawing.Color.ForestGreen
        Me.lblSena.Location = New System.Drawing.Point(72, 48)
        Me.lblSena.Name = "lblSena"
        Me.lblSena.Size = New System.Drawing.Size(48, 16)
        Me.lblSena.TabIndex = 62
        Me.lblSena.Text = "lblSena"
        '
        'lblQuadra
        '
        Me.lblQuadra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuadra.ForeColor = System.Drawing.Color.ForestGreen
        Me.lblQuadra.Location = New System.Drawing.Point(72, 96)
        Me.lblQuadra.Name = "lblQuadra"
        Me.lblQuadra.Size = New System.Drawing.Size(56, 16)
        Me.lblQuadra.TabIndex = 61
        Me.lblQuadra.Text = "lblQuadra"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(24, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 16)
        Me.Label8.TabIndex = 55
        Me.Label8.Text = "Sena: "
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(24, 72)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 16)
        Me.Label7.TabIndex = 54
        Me.Label7.Text = "Quina: "
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(24, 96)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 16)
        Me.Label6.TabIndex = 53
        Me.Label6.Text = "Quadra: "
        '
        'pnlS
        '
        Me.pnlS.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlS.Controls.Add(Me.Label11)
        Me.pnlS.Controls.Add(Me.dgvResultado)
        Me.pnlS.Controls.Add(Me.TextBox1)
        Me.pnlS.Controls.Add(Me.pnlSS)
        Me.pnlS.Controls.Add(Me.btnCompararUmJogo)
        Me.pnlS.Controls.Add(Me.txtS)
        Me.pnlS.Location = New System.Drawing.Point(8, 352)
        Me.pnlS.Name = "pnlS"
        Me.pnlS.Size = New System.Drawing.Size(424, 144)
        Me.pnlS.TabIndex = 62
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Green
        Me.Label11.Location = New System.Drawing.Point(91, 1)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(207, 13)
        Me.Label11.TabIndex = 75
        Me.Label11.Text = "Resultados dos sorteios  -  critérios"
        '
        'dgvResultado
        '
        Me.dgvResultado.AllowUserToAddRows = False
        Me.dgvResultado.AllowUserToDeleteRows = False
        Me.dgvResultado.AllowUserToResizeRows = False
        Me.dgvResultado.BackgroundColor = System.Drawing.Color.White
        Me.dgvResultado.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvResultado.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Sorteio, Me.Data, Me.Dezenas})
        Me.dgvResultado.Location = New System.Drawing.Point(12, 18)
        Me.dgvResultado.Name = "dgvResultado"
        Me.dgvResultado.ReadOnly = True
        Me.dgvResultado.Size = New System.Drawing.Size(404, 117)
        Me.dgvResultado.TabIndex = 74
        '
        'Sorteio
        '
        Me.Sorteio.HeaderText = "Sorteio"
        Me.Sorteio.Name = "Sorteio"
        Me.Sorteio.ReadOnly = True
        '
        'Data
        '
        Me.Data.HeaderText = "Data"
        Me.Data.Name = "Data"
        Me.Data.ReadOnly = True
        '
        'Dezenas
        '
        Me.Dezenas.HeaderText = "  Dezenas"
        Me.Dezenas.Name = "Dezenas"
        Me.Dezenas.ReadOnly = True
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.ForeColor = System.Drawing.Color.DarkGreen
        Me.TextBox1.Location = New System.Drawing.Point(40, 8)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(320, 38)
        Me.TextBox1.TabIndex = 71
        Me.TextBox1.Text = "Digite seis(6) dezenas ou o resultado de um sorteio e verifique se há acertos nos " & _
            "Jogos Calculados."
        Me.TextBox1.Visible = False
        '
        'pnlSS
        '
        Me.pnlSS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSS.Location = New System.Drawing.Point(112, 48)
        Me.pnlSS.Name = "pnlSS"
        Me.pnlSS.Size = New System.Drawing.Size(192, 24)
        Me.pnlSS.TabIndex = 64
        Me.pnlSS.Visible = False
        '
        'btnCompararUmJogo
        '
        Me.btnCompararUmJogo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCompararUmJogo.Location = New System.Drawing.Point(88, 96)
        Me.btnCompararUmJogo.Name = "btnCompararUmJogo"
        Me.btnCompararUmJogo.Size = New System.Drawing.Size(232, 24)
        Me.btnCompararUmJogo.TabIndex = 62
        Me.btnCompararUmJogo.Text = "Comparar com os Jogos Calculados"
        '
        'txtS
        '
        Me.txtS.BackColor = System.Drawing.SystemColors.Window
        Me.txtS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtS.ForeColor = System.Drawing.Color.Black
        Me.txtS.Location = New System.Drawing.Point(400, 0)
        Me.txtS.MaxLength = 2
        Me.txtS.Name = "txtS"
        Me.txtS.Size = New System.Drawing.Size(24, 22)
        Me.txtS.TabIndex = 56
        Me.txtS.Text = "09"
        Me.txtS.Visible = False
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.btnSalvar)
        Me.Panel5.Controls.Add(Me.Label10)
        Me.Panel5.Controls.Add(Me.lblRes)
        Me.Panel5.Controls.Add(Me.lblRe)
        Me.Panel5.Controls.Add(Me.btnPrintList)
        Me.Panel5.Controls.Add(Me.btnCompara)
        Me.Panel5.Controls.Add(Me.btnPrintVolante)
        Me.Panel5.Controls.Add(Me.lstJogosCalculados)
        Me.Panel5.Location = New System.Drawing.Point(448, 88)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(312, 248)
        Me.Panel5.TabIndex = 55
        '
        'btnSalvar
        '
        Me.btnSalvar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSalvar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalvar.Location = New System.Drawing.Point(166, 40)
        Me.btnSalvar.Name = "btnSalvar"
        Me.btnSalvar.Size = New System.Drawing.Size(128, 24)
        Me.btnSalvar.TabIndex = 72
        Me.btnSalvar.Text = "Salvar"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label10.Location = New System.Drawing.Point(8, 16)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(192, 16)
        Me.Label10.TabIndex = 71
        Me.Label10.Text = "Jogos Calculados..."
        '
        'lblRes
        '
        Me.lblRes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRes.ForeColor = System.Drawing.Color.ForestGreen
        Me.lblRes.Location = New System.Drawing.Point(216, 216)
        Me.lblRes.Name = "lblRes"
        Me.lblRes.Size = New System.Drawing.Size(40, 16)
        Me.lblRes.TabIndex = 70
        Me.lblRes.Text = "lblRes"
        '
        'lblRe
        '
        Me.lblRe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRe.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblRe.Location = New System.Drawing.Point(16, 216)
        Me.lblRe.Name = "lblRe"
        Me.lblRe.Size = New System.Drawing.Size(192, 16)
        Me.lblRe.TabIndex = 69
        Me.lblRe.Text = "Resultados disponíveis até o sorteio: "
        '
        'btnPrintList
        '
        Me.btnPrintList.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPrintList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrintList.Location = New System.Drawing.Point(168, 88)
        Me.btnPrintList.Name = "btnPrintList"
        Me.btnPrintList.Size = New System.Drawing.Size(128, 24)
        Me.btnPrintList.TabIndex = 55
        Me.btnPrintList.Text = "Imprimir Listagem "
        '
        'btnCompara
        '
        Me.btnCompara.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCompara.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCompara.Location = New System.Drawing.Point(168, 152)
        Me.btnCompara.Name = "btnCompara"
        Me.btnCompara.Size = New System.Drawing.Size(128, 48)
        Me.btnCompara.TabIndex = 54
        Me.btnCompara.Text = "Comparar com os Resultados "
        '
        'btnPrintVolante
        '
        Me.btnPrintVolante.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPrintVolante.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrintVolante.Location = New System.Drawing.Point(168, 120)
        Me.btnPrintVolante.Name = "btnPrintVolante"
        Me.btnPrintVolante.Size = New System.Drawing.Size(128, 24)
        Me.btnPrintVolante.TabIndex = 53
        Me.btnPrintVolante.Text = "Imprimir Volantes "
        '
        'lstJogosCalculados
        '
        Me.lstJogosCalculados.Location = New System.Drawing.Point(8, 40)
        Me.lstJogosCalculados.Name = "lstJogosCalculados"
        Me.lstJogosCalculados.Size = New System.Drawing.Size(152, 160)
        Me.lstJogosCalculados.TabIndex = 48
        '
        'btnFechar
        '
        Me.btnFechar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFechar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFechar.Image = CType(resources.GetObject("btnFechar.Image"), System.Drawing.Image)
        Me.btnFechar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFechar.Location = New System.Drawing.Point(672, 8)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.Size = New System.Drawing.Size(88, 24)
        Me.btnFechar.TabIndex = 63
        Me.btnFechar.Text = " Sair"
        '
        'btnAjuda
        '
        Me.btnAjuda.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAjuda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAjuda.Image = CType(resources.GetObject("btnAjuda.Image"), System.Drawing.Image)
        Me.btnAjuda.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAjuda.Location = New System.Drawing.Point(672, 41)
        Me.btnAjuda.Name = "btnAjuda"
        Me.btnAjuda.Size = New System.Drawing.Size(88, 24)
        Me.btnAjuda.TabIndex = 66
        Me.btnAjuda.Text = "  Ajuda"
        '
        'frmMega
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(768, 509)
        Me.Controls.Add(Me.btnAjuda)
        Me.Controls.Add(Me.btnFechar)
        Me.Controls.Add(Me.pnlS)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.rtfResultado)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.picDuplaAlt)
        Me.Controls.Add(Me.Panel3)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMega"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MegaMax  *  máximo de combinações pelo menor custo"
        Me.Panel3.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.pnlN.ResumeLayout(False)
        Me.pnlN.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.picDuplaAlt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.dvwAcerto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlS.ResumeLayout(False)
        Me.pnlS.PerformLayout()
        CType(Me.dgvResultado, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
