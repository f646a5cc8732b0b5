<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainFlow
    Inherits System.Windows.Forms.Form

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainFlow))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tstMain = New System.Windows.Forms.ToolStrip()
        Me.tstAbrirJogo = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.tstSalvar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tstImprimirVolante = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.tstAbrir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tstEstatistica = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tstAtualizar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tstAjuda = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.tstSair = New System.Windows.Forms.ToolStripButton()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ArquivoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAbrirJogo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSalvarJogo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuImprimirListagem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImprimirVolantesToolStripMenuItem = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuImprimirVolante = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSair = New System.Windows.Forms.ToolStripMenuItem()
        Me.CadastrarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuValorJogo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ResultadosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAtualizar = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuEditar = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripSeparator()
        Me.AjudaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTutorial = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuLicenca = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSuporte = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSobre = New System.Windows.Forms.ToolStripMenuItem()
        Me.layMain = New System.Windows.Forms.TableLayoutPanel()
        Me.pnlResultado = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.dgvResultado = New System.Windows.Forms.DataGridView()
        Me.Sorteio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Data = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Dezenas = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.pnlSS = New System.Windows.Forms.Panel()
        Me.btnCompararUmJogo = New System.Windows.Forms.Button()
        Me.txtS = New System.Windows.Forms.TextBox()
        Me.pnlJC = New System.Windows.Forms.Panel()
        Me.pnlJogo = New System.Windows.Forms.Panel()
        Me.chkTudo = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lstJogosCalculados = New System.Windows.Forms.ListBox()
        Me.pnlComparar = New System.Windows.Forms.Panel()
        Me.dvwAcerto = New System.Windows.Forms.DataGridView()
        Me.txtAcerto = New System.Windows.Forms.TextBox()
        Me.rdAterno = New System.Windows.Forms.RadioButton()
        Me.btnCompara = New System.Windows.Forms.Button()
        Me.rdAquadra = New System.Windows.Forms.RadioButton()
        Me.rdAQuina = New System.Windows.Forms.RadioButton()
        Me.lblQuadra = New System.Windows.Forms.Label()
        Me.lblQuina = New System.Windows.Forms.Label()
        Me.lblTerno = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.picDuplaAlt = New System.Windows.Forms.PictureBox()
        Me.pnlVolante = New System.Windows.Forms.Panel()
        Me.pnlBtn = New System.Windows.Forms.Panel()
        Me.btnLimparNum = New System.Windows.Forms.Button()
        Me.btnCalcular = New System.Windows.Forms.Button()
        Me.txtModelo = New System.Windows.Forms.TextBox()
        Me.pnlInfo = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblFixa = New System.Windows.Forms.Label()
        Me.lblValorTotal = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblNum = New System.Windows.Forms.Label()
        Me.lblTotal = New System.Windows.Forms.Label()
        Me.pnlN = New System.Windows.Forms.Panel()
        Me.pnlCriterio = New System.Windows.Forms.Panel()
        Me.lblRes = New System.Windows.Forms.Label()
        Me.rtfResultado = New System.Windows.Forms.RichTextBox()
        Me.groupO = New System.Windows.Forms.GroupBox()
        Me.chkProporcao = New System.Windows.Forms.CheckBox()
        Me.groupD = New System.Windows.Forms.GroupBox()
        Me.txtFixa2 = New System.Windows.Forms.TextBox()
        Me.txtFixa1 = New System.Windows.Forms.TextBox()
        Me.lblSelecione = New System.Windows.Forms.Label()
        Me.btnCriterio = New System.Windows.Forms.Button()
        Me.groupC = New System.Windows.Forms.GroupBox()
        Me.rdDuasDuas = New System.Windows.Forms.RadioButton()
        Me.rdUmaUma = New System.Windows.Forms.RadioButton()
        Me.rdTodas = New System.Windows.Forms.RadioButton()
        Me.rdUmaDuas = New System.Windows.Forms.RadioButton()
        Me.rdDuasUma = New System.Windows.Forms.RadioButton()
        Me.groupB = New System.Windows.Forms.GroupBox()
        Me.rdSem = New System.Windows.Forms.RadioButton()
        Me.rdQuadra = New System.Windows.Forms.RadioButton()
        Me.rdQuina = New System.Windows.Forms.RadioButton()
        Me.Process1 = New System.Diagnostics.Process()
        Me.tstMain.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.layMain.SuspendLayout()
        Me.pnlResultado.SuspendLayout()
        CType(Me.dgvResultado, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlJC.SuspendLayout()
        Me.pnlJogo.SuspendLayout()
        Me.pnlComparar.SuspendLayout()
        CType(Me.dvwAcerto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.picDuplaAlt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlVolante.SuspendLayout()
        Me.pnlBtn.SuspendLayout()
        Me.pnlInfo.SuspendLayout()
        Me.pnlCriterio.SuspendLayout()
        Me.groupO.SuspendLayout()
        Me.groupD.SuspendLayout()
        Me.groupC.SuspendLayout()
        Me.groupB.SuspendLayout()
        Me.SuspendLayout()
        '
        'tstMain
        '
        Me.tstMain.BackColor = System.Drawing.Color.Gainsboro
        Me.tstMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tstAbrirJogo, Me.ToolStripSeparator7, Me.tstSalvar, Me.ToolStripSeparator4, Me.tstImprimirVolante, Me.ToolStripSeparator5, Me.tstAbrir, Me.ToolStripSeparator1, Me.tstEstatistica, Me.ToolStripSeparator2, Me.tstAtualizar, Me.ToolStripSeparator3, Me.tstAjuda, Me.ToolStripSeparator6, Me.tstSair})
        Me.tstMain.Location = New System.Drawing.Point(0, 24)
        Me.tstMain.Name = "tstMain"
        Me.tstMain.Size = New System.Drawing.Size(994, 38)
        Me.tstMain.TabIndex = 90
        Me.tstMain.Text = "Main"
        '
        'tstAbrirJogo
        '
        Me.tstAbrirJogo.Image = CType(resources.GetObject("tstAbrirJogo.Image"), System.Drawing.Image)
        Me.tstAbrirJogo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tstAbrirJogo.Name = "tstAbrirJogo"
        Me.tstAbrirJogo.Size = New System.Drawing.Size(65, 35)
        Me.tstAbrirJogo.Text = "Abrir Jogo"
        Me.tstAbrirJogo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 38)
        '
        'tstSalvar
        '
        Me.tstSalvar.Image = CType(resources.GetObject("tstSalvar.Image"), System.Drawing.Image)
        Me.tstSalvar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tstSalvar.Name = "tstSalvar"
        Me.tstSalvar.Size = New System.Drawing.Size(70, 35)
        Me.tstSalvar.Text = "Salvar Jogo"
        Me.tstSalvar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tstSalvar.ToolTipText = "Salvar Jogo da Quina."
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 38)
        '
        'tstImprimirVolante
        '
        Me.tstImprimirVolante.Image = CType(resources.GetObject("tstImprimirVolante.Image"), System.Drawing.Image)
        Me.tstImprimirVolante.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tstImprimirVolante.Name = "tstImprimirVolante"
        Me.tstImprimirVolante.Size = New System.Drawing.Size(105, 35)
        Me.tstImprimirVolante.Text = "Imprimir Volantes"
        Me.tstImprimirVolante.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tstImprimirVolante.ToolTipText = "Imprimir volantes. Corte nas marcas e leve diretamente à Lotérica."
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 38)
        '
        'tstAbrir
        '
        Me.tstAbrir.Image = CType(resources.GetObject("tstAbrir.Image"), System.Drawing.Image)
        Me.tstAbrir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tstAbrir.Name = "tstAbrir"
        Me.tstAbrir.Size = New System.Drawing.Size(65, 35)
        Me.tstAbrir.Text = "Abrir Jogo"
        Me.tstAbrir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tstAbrir.ToolTipText = "Abrir jogo da Quina."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 38)
        '
        'tstEstatistica
        '
        Me.tstEstatistica.Image = CType(resources.GetObject("tstEstatistica.Image"), System.Drawing.Image)
        Me.tstEstatistica.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tstEstatistica.Name = "tstEstatistica"
        Me.tstEstatistica.Size = New System.Drawing.Size(68, 35)
        Me.tstEstatistica.Text = "Estatísticas"
        Me.tstEstatistica.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tstEstatistica.ToolTipText = "Interpretações e tabelas estatísticas baseadas nos resultados."
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 38)
        '
        'tstAtualizar
        '
        Me.tstAtualizar.Image = CType(resources.GetObject("tstAtualizar.Image"), System.Drawing.Image)
        Me.tstAtualizar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tstAtualizar.Name = "tstAtualizar"
        Me.tstAtualizar.Size = New System.Drawing.Size(117, 35)
        Me.tstAtualizar.Text = "Atualizar &Resultados"
        Me.tstAtualizar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 38)
        '
        'tstAjuda
        '
        Me.tstAjuda.Image = CType(resources.GetObject("tstAjuda.Image"), System.Drawing.Image)
        Me.tstAjuda.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tstAjuda.Name = "tstAjuda"
        Me.tstAjuda.Size = New System.Drawing.Size(52, 35)
        Me.tstAjuda.Text = "Tutorial"
        Me.tstAjuda.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tstAjuda.ToolTipText = "Tutorial - ajuda a operar o programa."
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 38)
        '
        'tstSair
        '
        Me.tstSair.Image = CType(resources.GetObject("tstSair.Image"), System.Drawing.Image)
        Me.tstSair.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tstSair.Name = "tstSair"
        Me.tstSair.Size = New System.Drawing.Size(42, 35)
        Me.tstSair.Text = "  &Sair  "
        Me.tstSair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tstSair.ToolTipText = "  Sair  do prorama."
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.Silver
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ArquivoToolStripMenuItem, Me.CadastrarToolStripMenuItem, Me.ResultadosToolStripMenuItem, Me.AjudaToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(994, 24)
        Me.MenuStrip1.TabIndex = 91
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ArquivoToolStripMenuItem
        '
        Me.ArquivoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAbrirJogo, Me.ToolStripMenuItem1, Me.mnuSalvarJogo, Me.ToolStripMenuItem2, Me.mnuImprimirListagem, Me.ImprimirVolantesToolStripMenuItem, Me.ToolStripMenuItem3, Me.mnuImprimirVolante, Me.ToolStripMenuItem4, Me.mnuSair})
        Me.ArquivoToolStripMenuItem.Name = "ArquivoToolStripMenuItem"
        Me.ArquivoToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.ArquivoToolStripMenuItem.Text = "&Arquivo"
        '
        'mnuAbrirJogo
        '
        Me.mnuAbrirJogo.Name = "mnuAbrirJogo"
        Me.mnuAbrirJogo.Size = New System.Drawing.Size(171, 22)
        Me.mnuAbrirJogo.Text = "&Abrir Jogo"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(168, 6)
        '
        'mnuSalvarJogo
        '
        Me.mnuSalvarJogo.Name = "mnuSalvarJogo"
        Me.mnuSalvarJogo.Size = New System.Drawing.Size(171, 22)
        Me.mnuSalvarJogo.Text = "&Salvar Jogo"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(168, 6)
        '
        'mnuImprimirListagem
        '
        Me.mnuImprimirListagem.Name = "mnuImprimirListagem"
        Me.mnuImprimirListagem.Size = New System.Drawing.Size(171, 22)
        Me.mnuImprimirListagem.Text = "&Imprimir Listagem"
        '
        'ImprimirVolantesToolStripMenuItem
        '
        Me.ImprimirVolantesToolStripMenuItem.Name = "ImprimirVolantesToolStripMenuItem"
        Me.ImprimirVolantesToolStripMenuItem.Size = New System.Drawing.Size(168, 6)
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(168, 6)
        '
        'mnuImprimirVolante
        '
        Me.mnuImprimirVolante.Name = "mnuImprimirVolante"
        Me.mnuImprimirVolante.Size = New System.Drawing.Size(171, 22)
        Me.mnuImprimirVolante.Text = "Imprimir &Volantes"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(168, 6)
        '
        'mnuSair
        '
        Me.mnuSair.Name = "mnuSair"
        Me.mnuSair.Size = New System.Drawing.Size(171, 22)
        Me.mnuSair.Text = "&Sair"
        '
        'CadastrarToolStripMenuItem
        '
        Me.CadastrarToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuValorJogo, Me.ToolStripMenuItem5})
        Me.CadastrarToolStripMenuItem.Name = "CadastrarToolStripMenuItem"
        Me.CadastrarToolStripMenuItem.Size = New System.Drawing.Size(69, 20)
        Me.CadastrarToolStripMenuItem.Text = "Cadastrar"
        '
        'mnuValorJogo
        '
        Me.mnuValorJogo.Name = "mnuValorJogo"
        Me.mnuValorJogo.Size = New System.Drawing.Size(167, 22)
        Me.mnuValorJogo.Text = "Valores dos Jogos"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(164, 6)
        '
        'ResultadosToolStripMenuItem
        '
        Me.ResultadosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAtualizar, Me.ToolStripMenuItem11, Me.mnuEditar, Me.ToolStripMenuItem12})
        Me.ResultadosToolStripMenuItem.Name = "ResultadosToolStripMenuItem"
        Me.ResultadosToolStripMenuItem.Size = New System.Drawing.Size(76, 20)
        Me.ResultadosToolStripMenuItem.Text = "&Resultados"
        '
        'mnuAtualizar
        '
        Me.mnuAtualizar.Name = "mnuAtualizar"
        Me.mnuAtualizar.Size = New System.Drawing.Size(180, 22)
        Me.mnuAtualizar.Text = "&Atualizar Resultados"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(177, 6)
        '
        'mnuEditar
        '
        Me.mnuEditar.Name = "mnuEditar"
        Me.mnuEditar.Size = New System.Drawing.Size(180, 22)
        Me.mnuEditar.Text = "&Editar Resultados"
        Me.mnuEditar.ToolTipText = "Inclui e alterar sorteios no arquivo de resultados."
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(177, 6)
        '
        'AjudaToolStripMenuItem
        '
        Me.AjudaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTutorial, Me.ToolStripMenuItem6, Me.mnuLicenca, Me.ToolStripMenuItem7, Me.mnuSuporte, Me.ToolStripMenuItem8, Me.mnuSobre})
        Me.AjudaToolStripMenuItem.Name = "AjudaToolStripMenuItem"
        Me.AjudaToolStripMenuItem.Size = New System.Drawing.Size(50, 20)
        Me.AjudaToolStripMenuItem.Text = "Ajuda"
        '
        'mnuTutorial
        '
        Me.mnuTutorial.Name = "mnuTutorial"
        Me.mnuTutorial.Size = New System.Drawing.Size(115, 22)
        Me.mnuTutorial.Text = "Tutorial"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(112, 6)
        '
        'mnuLicenca
        '
        Me.mnuLicenca.Name = "mnuLicenca"
        Me.mnuLicenca.Size = New System.Drawing.Size(115, 22)
        Me.mnuLicenca.Text = "Licença"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(112, 6)
        '
        'mnuSuporte
        '
        Me.mnuSuporte.Name = "mnuSuporte"
        Me.mnuSuporte.Size = New System.Drawing.Size(115, 22)
        Me.mnuSuporte.Text = "Suporte"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(112, 6)
        '
        'mnuSobre
        '
        Me.mnuSobre.Name = "mnuSobre"
        Me.mnuSobre.Size = New System.Drawing.Size(115, 22)
        Me.mnuSobre.Text = "Sobre"
        '
        'layMain
        '
        Me.layMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.layMain.AutoScroll = True
        Me.layMain.AutoScrollMinSize = New System.Drawing.Size(965, 615)
        Me.layMain.BackColor = System.Drawing.Color.AliceBlue
        Me.layMain.ColumnCount = 3
        Me.layMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.layMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 17.0!))
        Me.layMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 48.0!))
        Me.layMain.Controls.Add(Me.pnlResultado, 2, 2)
        Me.layMain.Controls.Add(Me.pnlJC, 0, 2)
        Me.layMain.Controls.Add(Me.Panel1, 0, 0)
        Me.layMain.Controls.Add(Me.pnlVolante, 0, 1)
        Me.layMain.Controls.Add(Me.pnlCriterio, 2, 0)
        Me.layMain.Location = New System.Drawing.Point(10, 68)
        Me.layMain.Name = "layMain"
        Me.layMain.RowCount = 3
        Me.layMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.0!))
        Me.layMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.layMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 48.0!))
        Me.layMain.Size = New System.Drawing.Size(965, 615)
        Me.layMain.TabIndex = 92
        '
        'pnlResultado
        '
        Me.pnlResultado.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlResultado.AutoScroll = True
        Me.pnlResultado.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.pnlResultado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlResultado.Controls.Add(Me.Label11)
        Me.pnlResultado.Controls.Add(Me.dgvResultado)
        Me.pnlResultado.Controls.Add(Me.TextBox1)
        Me.pnlResultado.Controls.Add(Me.pnlSS)
        Me.pnlResultado.Controls.Add(Me.btnCompararUmJogo)
        Me.pnlResultado.Controls.Add(Me.txtS)
        Me.pnlResultado.Location = New System.Drawing.Point(504, 322)
        Me.pnlResultado.Name = "pnlResultado"
        Me.pnlResultado.Padding = New System.Windows.Forms.Padding(10)
        Me.pnlResultado.Size = New System.Drawing.Size(458, 290)
        Me.pnlResultado.TabIndex = 79
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Indigo
        Me.Label11.Location = New System.Drawing.Point(66, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(342, 17)
        Me.Label11.TabIndex = 75
        Me.Label11.Text = "Resultados dos sorteios  -  Filtro do resultado"
        '
        'dgvResultado
        '
        Me.dgvResultado.AllowUserToAddRows = False
        Me.dgvResultado.AllowUserToDeleteRows = False
        Me.dgvResultado.AllowUserToResizeRows = False
        Me.dgvResultado.BackgroundColor = System.Drawing.Color.White
        Me.dgvResultado.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvResultado.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Sorteio, Me.Data, Me.Dezenas})
        Me.dgvResultado.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvResultado.Location = New System.Drawing.Point(9, 30)
        Me.dgvResultado.Name = "dgvResultado"
        Me.dgvResultado.ReadOnly = True
        Me.dgvResultado.Size = New System.Drawing.Size(415, 245)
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
        Me.btnCompararUmJogo.Visible = False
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
        'pnlJC
        '
        Me.pnlJC.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlJC.AutoScroll = True
        Me.layMain.SetColumnSpan(Me.pnlJC, 2)
        Me.pnlJC.Controls.Add(Me.pnlJogo)
        Me.pnlJC.Controls.Add(Me.pnlComparar)
        Me.pnlJC.Location = New System.Drawing.Point(3, 322)
        Me.pnlJC.Name = "pnlJC"
        Me.pnlJC.Size = New System.Drawing.Size(495, 290)
        Me.pnlJC.TabIndex = 78
        '
        'pnlJogo
        '
        Me.pnlJogo.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.pnlJogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlJogo.Controls.Add(Me.chkTudo)
        Me.pnlJogo.Controls.Add(Me.Label10)
        Me.pnlJogo.Controls.Add(Me.lstJogosCalculados)
        Me.pnlJogo.Location = New System.Drawing.Point(1, 0)
        Me.pnlJogo.Name = "pnlJogo"
        Me.pnlJogo.Size = New System.Drawing.Size(240, 290)
        Me.pnlJogo.TabIndex = 70
        '
        'chkTudo
        '
        Me.chkTudo.AutoSize = True
        Me.chkTudo.Location = New System.Drawing.Point(21, 26)
        Me.chkTudo.Name = "chkTudo"
        Me.chkTudo.Size = New System.Drawing.Size(104, 17)
        Me.chkTudo.TabIndex = 76
        Me.chkTudo.Text = "Selecionar Tudo"
        Me.chkTudo.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Indigo
        Me.Label10.Location = New System.Drawing.Point(44, 4)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(135, 17)
        Me.Label10.TabIndex = 71
        Me.Label10.Text = "Jogos Calculados"
        '
        'lstJogosCalculados
        '
        Me.lstJogosCalculados.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstJogosCalculados.ItemHeight = 15
        Me.lstJogosCalculados.Location = New System.Drawing.Point(6, 45)
        Me.lstJogosCalculados.Name = "lstJogosCalculados"
        Me.lstJogosCalculados.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lstJogosCalculados.Size = New System.Drawing.Size(231, 229)
        Me.lstJogosCalculados.TabIndex = 48
        Me.lstJogosCalculados.TabStop = False
        '
        'pnlComparar
        '
        Me.pnlComparar.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pnlComparar.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.pnlComparar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlComparar.Controls.Add(Me.dvwAcerto)
        Me.pnlComparar.Controls.Add(Me.txtAcerto)
        Me.pnlComparar.Controls.Add(Me.rdAterno)
        Me.pnlComparar.Controls.Add(Me.btnCompara)
        Me.pnlComparar.Controls.Add(Me.rdAquadra)
        Me.pnlComparar.Controls.Add(Me.rdAQuina)
        Me.pnlComparar.Controls.Add(Me.lblQuadra)
        Me.pnlComparar.Controls.Add(Me.lblQuina)
        Me.pnlComparar.Controls.Add(Me.lblTerno)
        Me.pnlComparar.Location = New System.Drawing.Point(256, 0)
        Me.pnlComparar.Name = "pnlComparar"
        Me.pnlComparar.Size = New System.Drawing.Size(230, 290)
        Me.pnlComparar.TabIndex = 72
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
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dvwAcerto.DefaultCellStyle = DataGridViewCellStyle1
        Me.dvwAcerto.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dvwAcerto.Location = New System.Drawing.Point(7, 113)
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
        Me.dvwAcerto.Size = New System.Drawing.Size(220, 162)
        Me.dvwAcerto.TabIndex = 74
        '
        'txtAcerto
        '
        Me.txtAcerto.BackColor = System.Drawing.SystemColors.Control
        Me.txtAcerto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAcerto.ForeColor = System.Drawing.Color.Indigo
        Me.txtAcerto.Location = New System.Drawing.Point(7, 135)
        Me.txtAcerto.Multiline = True
        Me.txtAcerto.Name = "txtAcerto"
        Me.txtAcerto.ReadOnly = True
        Me.txtAcerto.Size = New System.Drawing.Size(220, 140)
        Me.txtAcerto.TabIndex = 70
        Me.txtAcerto.Text = resources.GetString("txtAcerto.Text")
        '
        'rdAterno
        '
        Me.rdAterno.AutoSize = True
        Me.rdAterno.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdAterno.Location = New System.Drawing.Point(12, 88)
        Me.rdAterno.Name = "rdAterno"
        Me.rdAterno.Size = New System.Drawing.Size(74, 21)
        Me.rdAterno.TabIndex = 66
        Me.rdAterno.Text = "Terno:"
        '
        'btnCompara
        '
        Me.btnCompara.BackColor = System.Drawing.Color.Transparent
        Me.btnCompara.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCompara.Enabled = False
        Me.btnCompara.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCompara.Location = New System.Drawing.Point(29, 3)
        Me.btnCompara.Name = "btnCompara"
        Me.btnCompara.Size = New System.Drawing.Size(178, 48)
        Me.btnCompara.TabIndex = 54
        Me.btnCompara.Text = "Comparar com os Resultados "
        Me.btnCompara.UseVisualStyleBackColor = False
        '
        'rdAquadra
        '
        Me.rdAquadra.AutoSize = True
        Me.rdAquadra.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdAquadra.Location = New System.Drawing.Point(12, 69)
        Me.rdAquadra.Name = "rdAquadra"
        Me.rdAquadra.Size = New System.Drawing.Size(80, 21)
        Me.rdAquadra.TabIndex = 65
        Me.rdAquadra.Text = "Quadra"
        '
        'rdAQuina
        '
        Me.rdAQuina.AutoSize = True
        Me.rdAQuina.Checked = True
        Me.rdAQuina.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdAQuina.Location = New System.Drawing.Point(12, 51)
        Me.rdAQuina.Name = "rdAQuina"
        Me.rdAQuina.Size = New System.Drawing.Size(74, 21)
        Me.rdAQuina.TabIndex = 64
        Me.rdAQuina.TabStop = True
        Me.rdAQuina.Text = "Quina:"
        '
        'lblQuadra
        '
        Me.lblQuadra.AutoSize = True
        Me.lblQuadra.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuadra.ForeColor = System.Drawing.Color.Indigo
        Me.lblQuadra.Location = New System.Drawing.Point(90, 72)
        Me.lblQuadra.Name = "lblQuadra"
        Me.lblQuadra.Size = New System.Drawing.Size(79, 17)
        Me.lblQuadra.TabIndex = 63
        Me.lblQuadra.Text = "lblQuadra"
        '
        'lblQuina
        '
        Me.lblQuina.AutoSize = True
        Me.lblQuina.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuina.ForeColor = System.Drawing.Color.Indigo
        Me.lblQuina.Location = New System.Drawing.Point(83, 54)
        Me.lblQuina.Name = "lblQuina"
        Me.lblQuina.Size = New System.Drawing.Size(68, 17)
        Me.lblQuina.TabIndex = 62
        Me.lblQuina.Text = "lblQuina"
        '
        'lblTerno
        '
        Me.lblTerno.AutoSize = True
        Me.lblTerno.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTerno.ForeColor = System.Drawing.Color.Indigo
        Me.lblTerno.Location = New System.Drawing.Point(102, 90)
        Me.lblTerno.Name = "lblTerno"
        Me.lblTerno.Size = New System.Drawing.Size(68, 17)
        Me.lblTerno.TabIndex = 61
        Me.lblTerno.Text = "lblTerno"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.layMain.SetColumnSpan(Me.Panel1, 2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.picDuplaAlt)
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(495, 67)
        Me.Panel1.TabIndex = 72
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Indigo
        Me.Label1.Location = New System.Drawing.Point(207, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(274, 37)
        Me.Label1.TabIndex = 71
        Me.Label1.Text = "Marque, no mínimo, 5 dezenas e clique Calcular Jogos."
        '
        'picDuplaAlt
        '
        Me.picDuplaAlt.Image = CType(resources.GetObject("picDuplaAlt.Image"), System.Drawing.Image)
        Me.picDuplaAlt.Location = New System.Drawing.Point(3, 14)
        Me.picDuplaAlt.Name = "picDuplaAlt"
        Me.picDuplaAlt.Size = New System.Drawing.Size(199, 38)
        Me.picDuplaAlt.TabIndex = 70
        Me.picDuplaAlt.TabStop = False
        '
        'pnlVolante
        '
        Me.pnlVolante.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlVolante.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.pnlVolante.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.layMain.SetColumnSpan(Me.pnlVolante, 2)
        Me.pnlVolante.Controls.Add(Me.pnlBtn)
        Me.pnlVolante.Controls.Add(Me.txtModelo)
        Me.pnlVolante.Controls.Add(Me.pnlInfo)
        Me.pnlVolante.Controls.Add(Me.pnlN)
        Me.pnlVolante.Location = New System.Drawing.Point(3, 76)
        Me.pnlVolante.Name = "pnlVolante"
        Me.pnlVolante.Size = New System.Drawing.Size(495, 240)
        Me.pnlVolante.TabIndex = 73
        '
        'pnlBtn
        '
        Me.pnlBtn.Controls.Add(Me.btnLimparNum)
        Me.pnlBtn.Controls.Add(Me.btnCalcular)
        Me.pnlBtn.Location = New System.Drawing.Point(8, 156)
        Me.pnlBtn.Name = "pnlBtn"
        Me.pnlBtn.Size = New System.Drawing.Size(179, 79)
        Me.pnlBtn.TabIndex = 70
        '
        'btnLimparNum
        '
        Me.btnLimparNum.BackColor = System.Drawing.Color.Transparent
        Me.btnLimparNum.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLimparNum.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLimparNum.Location = New System.Drawing.Point(14, 43)
        Me.btnLimparNum.Name = "btnLimparNum"
        Me.btnLimparNum.Size = New System.Drawing.Size(136, 28)
        Me.btnLimparNum.TabIndex = 0
        Me.btnLimparNum.Text = "Limpar "
        Me.btnLimparNum.UseVisualStyleBackColor = False
        '
        'btnCalcular
        '
        Me.btnCalcular.BackColor = System.Drawing.Color.Transparent
        Me.btnCalcular.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCalcular.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCalcular.Location = New System.Drawing.Point(14, 9)
        Me.btnCalcular.Name = "btnCalcular"
        Me.btnCalcular.Size = New System.Drawing.Size(136, 28)
        Me.btnCalcular.TabIndex = 45
        Me.btnCalcular.Text = "Calcular Jogos"
        Me.btnCalcular.UseVisualStyleBackColor = False
        '
        'txtModelo
        '
        Me.txtModelo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtModelo.Location = New System.Drawing.Point(16, 2)
        Me.txtModelo.MaxLength = 2
        Me.txtModelo.Name = "txtModelo"
        Me.txtModelo.Size = New System.Drawing.Size(24, 23)
        Me.txtModelo.TabIndex = 0
        Me.txtModelo.Text = "50"
        Me.txtModelo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtModelo.Visible = False
        '
        'pnlInfo
        '
        Me.pnlInfo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlInfo.Controls.Add(Me.Label3)
        Me.pnlInfo.Controls.Add(Me.lblFixa)
        Me.pnlInfo.Controls.Add(Me.lblValorTotal)
        Me.pnlInfo.Controls.Add(Me.Label2)
        Me.pnlInfo.Controls.Add(Me.Label5)
        Me.pnlInfo.Controls.Add(Me.Label4)
        Me.pnlInfo.Controls.Add(Me.lblNum)
        Me.pnlInfo.Controls.Add(Me.lblTotal)
        Me.pnlInfo.Location = New System.Drawing.Point(8, 4)
        Me.pnlInfo.Name = "pnlInfo"
        Me.pnlInfo.Size = New System.Drawing.Size(173, 129)
        Me.pnlInfo.TabIndex = 69
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(0, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(86, 16)
        Me.Label3.TabIndex = 70
        Me.Label3.Text = "Dez.fixas...:"
        '
        'lblFixa
        '
        Me.lblFixa.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFixa.ForeColor = System.Drawing.Color.Indigo
        Me.lblFixa.Location = New System.Drawing.Point(89, 29)
        Me.lblFixa.Name = "lblFixa"
        Me.lblFixa.Size = New System.Drawing.Size(48, 20)
        Me.lblFixa.TabIndex = 69
        Me.lblFixa.Text = "00"
        Me.lblFixa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblValorTotal
        '
        Me.lblValorTotal.AutoSize = True
        Me.lblValorTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValorTotal.ForeColor = System.Drawing.Color.Indigo
        Me.lblValorTotal.Location = New System.Drawing.Point(49, 98)
        Me.lblValorTotal.Name = "lblValorTotal"
        Me.lblValorTotal.Size = New System.Drawing.Size(44, 20)
        Me.lblValorTotal.TabIndex = 67
        Me.lblValorTotal.Text = "0,00"
        Me.lblValorTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblValorTotal.Visible = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(0, 98)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 16)
        Me.Label2.TabIndex = 68
        Me.Label2.Text = "Valor:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(0, 72)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(83, 17)
        Me.Label5.TabIndex = 64
        Me.Label5.Text = "Núm.Jogos:"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(1, 11)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(86, 16)
        Me.Label4.TabIndex = 61
        Me.Label4.Text = "Dezenas...:"
        '
        'lblNum
        '
        Me.lblNum.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNum.ForeColor = System.Drawing.Color.Indigo
        Me.lblNum.Location = New System.Drawing.Point(90, 9)
        Me.lblNum.Name = "lblNum"
        Me.lblNum.Size = New System.Drawing.Size(48, 20)
        Me.lblNum.TabIndex = 60
        Me.lblNum.Text = "00"
        Me.lblNum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTotal
        '
        Me.lblTotal.AutoSize = True
        Me.lblTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.ForeColor = System.Drawing.Color.Indigo
        Me.lblTotal.Location = New System.Drawing.Point(83, 72)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(29, 20)
        Me.lblTotal.TabIndex = 63
        Me.lblTotal.Text = "00"
        Me.lblTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlN
        '
        Me.pnlN.BackColor = System.Drawing.Color.White
        Me.pnlN.Location = New System.Drawing.Point(193, 3)
        Me.pnlN.Name = "pnlN"
        Me.pnlN.Size = New System.Drawing.Size(288, 187)
        Me.pnlN.TabIndex = 46
        '
        'pnlCriterio
        '
        Me.pnlCriterio.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlCriterio.AutoScroll = True
        Me.pnlCriterio.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.pnlCriterio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlCriterio.Controls.Add(Me.lblRes)
        Me.pnlCriterio.Controls.Add(Me.rtfResultado)
        Me.pnlCriterio.Controls.Add(Me.groupO)
        Me.pnlCriterio.Controls.Add(Me.groupD)
        Me.pnlCriterio.Controls.Add(Me.lblSelecione)
        Me.pnlCriterio.Controls.Add(Me.btnCriterio)
        Me.pnlCriterio.Controls.Add(Me.groupC)
        Me.pnlCriterio.Controls.Add(Me.groupB)
        Me.pnlCriterio.Location = New System.Drawing.Point(504, 3)
        Me.pnlCriterio.Name = "pnlCriterio"
        Me.layMain.SetRowSpan(Me.pnlCriterio, 2)
        Me.pnlCriterio.Size = New System.Drawing.Size(458, 313)
        Me.pnlCriterio.TabIndex = 77
        '
        'lblRes
        '
        Me.lblRes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRes.ForeColor = System.Drawing.Color.ForestGreen
        Me.lblRes.Location = New System.Drawing.Point(207, 136)
        Me.lblRes.Name = "lblRes"
        Me.lblRes.Size = New System.Drawing.Size(40, 21)
        Me.lblRes.TabIndex = 83
        Me.lblRes.Text = "lblRes"
        Me.lblRes.Visible = False
        '
        'rtfResultado
        '
        Me.rtfResultado.Location = New System.Drawing.Point(195, 6)
        Me.rtfResultado.Name = "rtfResultado"
        Me.rtfResultado.Size = New System.Drawing.Size(64, 72)
        Me.rtfResultado.TabIndex = 82
        Me.rtfResultado.Text = "rtfResultado"
        Me.rtfResultado.Visible = False
        '
        'groupO
        '
        Me.groupO.BackColor = System.Drawing.Color.LightGray
        Me.groupO.Controls.Add(Me.chkProporcao)
        Me.groupO.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupO.ForeColor = System.Drawing.Color.Indigo
        Me.groupO.Location = New System.Drawing.Point(10, 221)
        Me.groupO.Name = "groupO"
        Me.groupO.Size = New System.Drawing.Size(441, 63)
        Me.groupO.TabIndex = 81
        Me.groupO.TabStop = False
        Me.groupO.Text = "Outros filtros"
        '
        'chkProporcao
        '
        Me.chkProporcao.AutoSize = True
        Me.chkProporcao.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkProporcao.ForeColor = System.Drawing.Color.Black
        Me.chkProporcao.Location = New System.Drawing.Point(20, 26)
        Me.chkProporcao.Name = "chkProporcao"
        Me.chkProporcao.Size = New System.Drawing.Size(364, 21)
        Me.chkProporcao.TabIndex = 4
        Me.chkProporcao.Text = "Proporção permitida entre pares/ímpares: 2p/3i, 3p/2i"
        Me.chkProporcao.UseVisualStyleBackColor = True
        '
        'groupD
        '
        Me.groupD.BackColor = System.Drawing.Color.LightGray
        Me.groupD.Controls.Add(Me.txtFixa2)
        Me.groupD.Controls.Add(Me.txtFixa1)
        Me.groupD.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupD.ForeColor = System.Drawing.Color.Indigo
        Me.groupD.Location = New System.Drawing.Point(10, 155)
        Me.groupD.Name = "groupD"
        Me.groupD.Size = New System.Drawing.Size(155, 51)
        Me.groupD.TabIndex = 80
        Me.groupD.TabStop = False
        Me.groupD.Text = "Dezenas fixas"
        '
        'txtFixa2
        '
        Me.txtFixa2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFixa2.Location = New System.Drawing.Point(81, 19)
        Me.txtFixa2.MaxLength = 2
        Me.txtFixa2.Name = "txtFixa2"
        Me.txtFixa2.Size = New System.Drawing.Size(26, 26)
        Me.txtFixa2.TabIndex = 2
        Me.txtFixa2.Text = "22"
        Me.txtFixa2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtFixa1
        '
        Me.txtFixa1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFixa1.Location = New System.Drawing.Point(35, 19)
        Me.txtFixa1.MaxLength = 2
        Me.txtFixa1.Name = "txtFixa1"
        Me.txtFixa1.Size = New System.Drawing.Size(26, 26)
        Me.txtFixa1.TabIndex = 1
        Me.txtFixa1.Text = "11"
        Me.txtFixa1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblSelecione
        '
        Me.lblSelecione.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelecione.ForeColor = System.Drawing.Color.Indigo
        Me.lblSelecione.Location = New System.Drawing.Point(13, 12)
        Me.lblSelecione.Name = "lblSelecione"
        Me.lblSelecione.Size = New System.Drawing.Size(196, 16)
        Me.lblSelecione.TabIndex = 77
        Me.lblSelecione.Text = "Selecione os filtros:"
        '
        'btnCriterio
        '
        Me.btnCriterio.BackColor = System.Drawing.Color.Transparent
        Me.btnCriterio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCriterio.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCriterio.Image = CType(resources.GetObject("btnCriterio.Image"), System.Drawing.Image)
        Me.btnCriterio.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCriterio.Location = New System.Drawing.Point(317, 12)
        Me.btnCriterio.Name = "btnCriterio"
        Me.btnCriterio.Size = New System.Drawing.Size(128, 35)
        Me.btnCriterio.TabIndex = 76
        Me.btnCriterio.Text = "Sobre Filtros"
        Me.btnCriterio.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCriterio.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnCriterio.UseVisualStyleBackColor = False
        '
        'groupC
        '
        Me.groupC.BackColor = System.Drawing.Color.LightGray
        Me.groupC.Controls.Add(Me.rdDuasDuas)
        Me.groupC.Controls.Add(Me.rdUmaUma)
        Me.groupC.Controls.Add(Me.rdTodas)
        Me.groupC.Controls.Add(Me.rdUmaDuas)
        Me.groupC.Controls.Add(Me.rdDuasUma)
        Me.groupC.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupC.ForeColor = System.Drawing.Color.Indigo
        Me.groupC.Location = New System.Drawing.Point(171, 58)
        Me.groupC.Name = "groupC"
        Me.groupC.Size = New System.Drawing.Size(280, 148)
        Me.groupC.TabIndex = 50
        Me.groupC.TabStop = False
        Me.groupC.Text = "Grupos de dezenas"
        '
        'rdDuasDuas
        '
        Me.rdDuasDuas.AutoSize = True
        Me.rdDuasDuas.ForeColor = System.Drawing.Color.Black
        Me.rdDuasDuas.Location = New System.Drawing.Point(11, 113)
        Me.rdDuasDuas.Name = "rdDuasDuas"
        Me.rdDuasDuas.Size = New System.Drawing.Size(251, 21)
        Me.rdDuasDuas.TabIndex = 10
        Me.rdDuasDuas.Text = "2 dezenas/linha - 2 dezenas/coluna"
        '
        'rdUmaUma
        '
        Me.rdUmaUma.AutoSize = True
        Me.rdUmaUma.ForeColor = System.Drawing.Color.Black
        Me.rdUmaUma.Location = New System.Drawing.Point(11, 47)
        Me.rdUmaUma.Name = "rdUmaUma"
        Me.rdUmaUma.Size = New System.Drawing.Size(237, 21)
        Me.rdUmaUma.TabIndex = 1
        Me.rdUmaUma.Text = "1 dezena/linha - 1 dezena/coluna"
        '
        'rdTodas
        '
        Me.rdTodas.AutoSize = True
        Me.rdTodas.Checked = True
        Me.rdTodas.ForeColor = System.Drawing.Color.Black
        Me.rdTodas.Location = New System.Drawing.Point(11, 25)
        Me.rdTodas.Name = "rdTodas"
        Me.rdTodas.Size = New System.Drawing.Size(234, 21)
        Me.rdTodas.TabIndex = 0
        Me.rdTodas.TabStop = True
        Me.rdTodas.Text = "Todas as combinações possíveis"
        '
        'rdUmaDuas
        '
        Me.rdUmaDuas.AutoSize = True
        Me.rdUmaDuas.ForeColor = System.Drawing.Color.Black
        Me.rdUmaDuas.Location = New System.Drawing.Point(11, 91)
        Me.rdUmaDuas.Name = "rdUmaDuas"
        Me.rdUmaDuas.Size = New System.Drawing.Size(244, 21)
        Me.rdUmaDuas.TabIndex = 3
        Me.rdUmaDuas.Text = "1 dezena/linha - 2 dezenas/coluna"
        '
        'rdDuasUma
        '
        Me.rdDuasUma.AutoSize = True
        Me.rdDuasUma.ForeColor = System.Drawing.Color.Black
        Me.rdDuasUma.Location = New System.Drawing.Point(11, 69)
        Me.rdDuasUma.Name = "rdDuasUma"
        Me.rdDuasUma.Size = New System.Drawing.Size(244, 21)
        Me.rdDuasUma.TabIndex = 2
        Me.rdDuasUma.Text = "2 dezenas/linha - 1 dezena/coluna"
        '
        'groupB
        '
        Me.groupB.BackColor = System.Drawing.Color.LightGray
        Me.groupB.Controls.Add(Me.rdSem)
        Me.groupB.Controls.Add(Me.rdQuadra)
        Me.groupB.Controls.Add(Me.rdQuina)
        Me.groupB.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupB.ForeColor = System.Drawing.Color.Indigo
        Me.groupB.Location = New System.Drawing.Point(9, 48)
        Me.groupB.Name = "groupB"
        Me.groupB.Size = New System.Drawing.Size(156, 97)
        Me.groupB.TabIndex = 49
        Me.groupB.TabStop = False
        Me.groupB.Text = "Fechamento"
        '
        'rdSem
        '
        Me.rdSem.AutoSize = True
        Me.rdSem.Checked = True
        Me.rdSem.ForeColor = System.Drawing.Color.Black
        Me.rdSem.Location = New System.Drawing.Point(6, 17)
        Me.rdSem.Name = "rdSem"
        Me.rdSem.Size = New System.Drawing.Size(132, 21)
        Me.rdSem.TabIndex = 2
        Me.rdSem.TabStop = True
        Me.rdSem.Text = "Sem fechamento"
        '
        'rdQuadra
        '
        Me.rdQuadra.AutoSize = True
        Me.rdQuadra.ForeColor = System.Drawing.Color.Black
        Me.rdQuadra.Location = New System.Drawing.Point(6, 65)
        Me.rdQuadra.Name = "rdQuadra"
        Me.rdQuadra.Size = New System.Drawing.Size(133, 21)
        Me.rdQuadra.TabIndex = 1
        Me.rdQuadra.Text = "Quadra Fechada"
        '
        'rdQuina
        '
        Me.rdQuina.AutoSize = True
        Me.rdQuina.ForeColor = System.Drawing.Color.Black
        Me.rdQuina.Location = New System.Drawing.Point(6, 41)
        Me.rdQuina.Name = "rdQuina"
        Me.rdQuina.Size = New System.Drawing.Size(123, 21)
        Me.rdQuina.TabIndex = 0
        Me.rdQuina.Text = "Quina Fechada"
        '
        'Process1
        '
        Me.Process1.StartInfo.Domain = ""
        Me.Process1.StartInfo.LoadUserProfile = False
        Me.Process1.StartInfo.Password = Nothing
        Me.Process1.StartInfo.StandardErrorEncoding = Nothing
        Me.Process1.StartInfo.StandardOutputEncoding = Nothing
        Me.Process1.StartInfo.UserName = ""
        Me.Process1.SynchronizingObject = Me
        '
        'frmMainFlow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gray
        Me.ClientSize = New System.Drawing.Size(994, 702)
        Me.Controls.Add(Me.layMain)
        Me.Controls.Add(Me.tstMain)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMainFlow"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "QuinaMax - cria jogos da Quina usando filtros estatísticos..."
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.tstMain.ResumeLayout(False)
        Me.tstMain.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.layMain.ResumeLayout(False)
        Me.pnlResultado.ResumeLayout(False)
        Me.pnlResultado.PerformLayout()
        CType(Me.dgvResultado, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlJC.ResumeLayout(False)
        Me.pnlJogo.ResumeLayout(False)
        Me.pnlJogo.PerformLayout()
        Me.pnlComparar.ResumeLayout(False)
        Me.pnlComparar.PerformLayout()
        CType(Me.dvwAcerto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.picDuplaAlt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlVolante.ResumeLayout(False)
        Me.pnlVolante.PerformLayout()
        Me.pnlBtn.ResumeLayout(False)
        Me.pnlInfo.ResumeLayout(False)
        Me.pnlInfo.PerformLayout()
        Me.pnlCriterio.ResumeLayout(False)
        Me.groupO.ResumeLayout(False)
        Me.groupO.PerformLayout()
        Me.groupD.ResumeLayout(False)
        Me.groupD.PerformLayout()
        Me.groupC.ResumeLayout(False)
        Me.groupC.PerformLayout()
        Me.groupB.ResumeLayout(False)
        Me.groupB.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
