<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChart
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmChart))
        Me.picPerformance = New System.Windows.Forms.PictureBox()
        Me.pnlN = New System.Windows.Forms.Panel()
        Me.pnlAbcissa = New System.Windows.Forms.Panel()
        Me.pnlInfo = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.lblUltSaiu = New System.Windows.Forms.Label()
        Me.lblNumVezes = New System.Windows.Forms.Label()
        Me.lblDezA = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblUltSorteio = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lstI = New System.Windows.Forms.ListBox()
        Me.pnlPadrao = New System.Windows.Forms.Panel()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.lblEncontrados = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmbPontos = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmbRefinar = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rdRetaDistancia = New System.Windows.Forms.RadioButton()
        Me.rdDistancia = New System.Windows.Forms.RadioButton()
        Me.rdReta = New System.Windows.Forms.RadioButton()
        Me.btnPadrao = New System.Windows.Forms.Button()
        Me.pnlSair = New System.Windows.Forms.Panel()
        Me.btnSair = New System.Windows.Forms.Button()
        Me.btnPrognostico = New System.Windows.Forms.Button()
        Me.pnlOrdenada = New System.Windows.Forms.Panel()
        Me.pnlStrSorteio = New System.Windows.Forms.Panel()
        Me.lblM = New System.Windows.Forms.Label()
        Me.pnlDown = New System.Windows.Forms.Panel()
        Me.pnlBtn = New System.Windows.Forms.Panel()
        Me.btnSobre = New System.Windows.Forms.Button()
        Me.btnPosHscroll = New System.Windows.Forms.Button()
        Me.pnlUp = New System.Windows.Forms.Panel()
        Me.pnlGrafico = New System.Windows.Forms.Panel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.picPerformance, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlInfo.SuspendLayout()
        Me.pnlPadrao.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.pnlSair.SuspendLayout()
        Me.pnlDown.SuspendLayout()
        Me.pnlBtn.SuspendLayout()
        Me.pnlUp.SuspendLayout()
        Me.pnlGrafico.SuspendLayout()
        Me.SuspendLayout()
        '
        'picPerformance
        '
        Me.picPerformance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPerformance.Location = New System.Drawing.Point(3, 0)
        Me.picPerformance.Name = "picPerformance"
        Me.picPerformance.Size = New System.Drawing.Size(746, 298)
        Me.picPerformance.TabIndex = 1
        Me.picPerformance.TabStop = False
        '
        'pnlN
        '
        Me.pnlN.AutoSize = True
        Me.pnlN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlN.Location = New System.Drawing.Point(3, 6)
        Me.pnlN.Name = "pnlN"
        Me.pnlN.Size = New System.Drawing.Size(240, 92)
        Me.pnlN.TabIndex = 2
        '
        'pnlAbcissa
        '
        Me.pnlAbcissa.AutoSize = True
        Me.pnlAbcissa.Location = New System.Drawing.Point(-10, 298)
        Me.pnlAbcissa.Name = "pnlAbcissa"
        Me.pnlAbcissa.Size = New System.Drawing.Size(755, 20)
        Me.pnlAbcissa.TabIndex = 3
        '
        'pnlInfo
        '
        Me.pnlInfo.AutoSize = True
        Me.pnlInfo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlInfo.Controls.Add(Me.Panel3)
        Me.pnlInfo.Controls.Add(Me.lblUltSaiu)
        Me.pnlInfo.Controls.Add(Me.lblNumVezes)
        Me.pnlInfo.Controls.Add(Me.lblDezA)
        Me.pnlInfo.Controls.Add(Me.Label4)
        Me.pnlInfo.Controls.Add(Me.Label3)
        Me.pnlInfo.Controls.Add(Me.Label2)
        Me.pnlInfo.Controls.Add(Me.lblUltSorteio)
        Me.pnlInfo.Controls.Add(Me.Label1)
        Me.pnlInfo.Location = New System.Drawing.Point(307, 6)
        Me.pnlInfo.Name = "pnlInfo"
        Me.pnlInfo.Size = New System.Drawing.Size(249, 92)
        Me.pnlInfo.TabIndex = 4
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.MediumAquamarine
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Location = New System.Drawing.Point(7, 25)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(228, 5)
        Me.Panel3.TabIndex = 69
        '
        'lblUltSaiu
        '
        Me.lblUltSaiu.AutoSize = True
        Me.lblUltSaiu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUltSaiu.Location = New System.Drawing.Point(159, 72)
        Me.lblUltSaiu.Name = "lblUltSaiu"
        Me.lblUltSaiu.Size = New System.Drawing.Size(75, 16)
        Me.lblUltSaiu.TabIndex = 7
        Me.lblUltSaiu.Text = "lblUltSaiu"
        '
        'lblNumVezes
        '
        Me.lblNumVezes.AutoSize = True
        Me.lblNumVezes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumVezes.Location = New System.Drawing.Point(184, 52)
        Me.lblNumVezes.Name = "lblNumVezes"
        Me.lblNumVezes.Size = New System.Drawing.Size(36, 16)
        Me.lblNumVezes.TabIndex = 6
        Me.lblNumVezes.Text = "lblN"
        '
        'lblDezA
        '
        Me.lblDezA.AutoSize = True
        Me.lblDezA.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDezA.ForeColor = System.Drawing.Color.Green
        Me.lblDezA.Location = New System.Drawing.Point(117, 30)
        Me.lblDezA.Name = "lblDezA"
        Me.lblDezA.Size = New System.Drawing.Size(71, 20)
        Me.lblDezA.TabIndex = 5
        Me.lblDezA.Text = "lblDezA"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(1, 71)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(157, 15)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Último sorteio em que saiu:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(0, 51)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(182, 15)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Núm.de vêzes que foi sorteada: "
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(0, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(117, 15)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Dezena em análise:"
        '
        'lblUltSorteio
        '
        Me.lblUltSorteio.AutoSize = True
        Me.lblUltSorteio.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUltSorteio.Location = New System.Drawing.Point(145, 3)
        Me.lblUltSorteio.Name = "lblUltSorteio"
        Me.lblUltSorteio.Size = New System.Drawing.Size(94, 16)
        Me.lblUltSorteio.TabIndex = 1
        Me.lblUltSorteio.Text = "lblUltSorteio"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(1, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(142, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Resultados até o sorteio:"
        '
        'lstI
        '
        Me.lstI.FormattingEnabled = True
        Me.lstI.Location = New System.Drawing.Point(-1, 13)
        Me.lstI.Name = "lstI"
        Me.lstI.Size = New System.Drawing.Size(51, 82)
        Me.lstI.TabIndex = 8
        Me.lstI.Visible = False
        '
        'pnlPadrao
        '
        Me.pnlPadrao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlPadrao.Controls.Add(Me.GroupBox4)
        Me.pnlPadrao.Controls.Add(Me.Label11)
        Me.pnlPadrao.Controls.Add(Me.GroupBox3)
        Me.pnlPadrao.Controls.Add(Me.GroupBox2)
        Me.pnlPadrao.Controls.Add(Me.GroupBox1)
        Me.pnlPadrao.Controls.Add(Me.btnPadrao)
        Me.pnlPadrao.Location = New System.Drawing.Point(5, 3)
        Me.pnlPadrao.Name = "pnlPadrao"
        Me.pnlPadrao.Size = New System.Drawing.Size(621, 139)
        Me.pnlPadrao.TabIndex = 18
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.lblEncontrados)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Black
        Me.GroupBox4.Location = New System.Drawing.Point(482, 77)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(125, 40)
        Me.GroupBox4.TabIndex = 33
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Clones encontrados"
        '
        'lblEncontrados
        '
        Me.lblEncontrados.AutoSize = True
        Me.lblEncontrados.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEncontrados.ForeColor = System.Drawing.Color.Green
        Me.lblEncontrados.Location = New System.Drawing.Point(39, 16)
        Me.lblEncontrados.Name = "lblEncontrados"
        Me.lblEncontrados.Size = New System.Drawing.Size(29, 20)
        Me.lblEncontrados.TabIndex = 28
        Me.lblEncontrados.Text = "00"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label11.Location = New System.Drawing.Point(12, 14)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(206, 15)
        Me.Label11.TabIndex = 30
        Me.Label11.Text = "Pesquisa de Clones do Modelo"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.cmbPontos)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Green
        Me.GroupBox3.Location = New System.Drawing.Point(234, 13)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(230, 50)
        Me.GroupBox3.TabIndex = 26
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Padrão Gráfico a pesquisar"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(10, 23)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(109, 13)
        Me.Label8.TabIndex = 31
        Me.Label8.Text = "Modelo e Clones com"
        '
        'cmbPontos
        '
        Me.cmbPontos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPontos.FormattingEnabled = True
        Me.cmbPontos.Items.AddRange(New Object() {"3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cmbPontos.Location = New System.Drawing.Point(126, 20)
        Me.cmbPontos.Name = "cmbPontos"
        Me.cmbPontos.Size = New System.Drawing.Size(47, 21)
        Me.cmbPontos.TabIndex = 30
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(179, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(42, 13)
        Me.Label5.TabIndex = 27
        Me.Label5.Text = "pontos."
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.cmbRefinar)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Green
        Me.GroupBox2.Location = New System.Drawing.Point(234, 69)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(230, 50)
        Me.GroupBox2.TabIndex = 24
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Semelhança Modelo-Clone"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(143, 22)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(24, 13)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "(%)"
        '
        'cmbRefinar
        '
        Me.cmbRefinar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRefinar.FormattingEnabled = True
        Me.cmbRefinar.Items.AddRange(New Object() {"70", "75", "80", "85", "90", "95"})
        Me.cmbRefinar.Location = New System.Drawing.Point(87, 17)
        Me.cmbRefinar.Name = "cmbRefinar"
        Me.cmbRefinar.Size = New System.Drawing.Size(47, 21)
        Me.cmbRefinar.TabIndex = 17
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(12, 20)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 13)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "MAIOR que..."
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rdRetaDistancia)
        Me.GroupBox1.Controls.Add(Me.rdDistancia)
        Me.GroupBox1.Controls.Add(Me.rdReta)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Green
        Me.GroupBox1.Location = New System.Drawing.Point(13, 41)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(213, 78)
        Me.GroupBox1.TabIndex = 23
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Método estatístico usado"
        '
        'rdRetaDistancia
        '
        Me.rdRetaDistancia.AutoSize = True
        Me.rdRetaDistancia.Enabled = False
        Me.rdRetaDistancia.ForeColor = System.Drawing.Color.Black
        Me.rdRetaDistancia.Location = New System.Drawing.Point(10, 52)
        Me.rdRetaDistancia.Name = "rdRetaDistancia"
        Me.rdRetaDistancia.Size = New System.Drawing.Size(136, 17)
        Me.rdRetaDistancia.TabIndex = 2
        Me.rdRetaDistancia.Text = "Comum à Reta e Média"
        Me.rdRetaDistancia.UseVisualStyleBackColor = True
        '
        'rdDistancia
        '
        Me.rdDistancia.AutoSize = True
        Me.rdDistancia.Checked = True
        Me.rdDistancia.ForeColor = System.Drawing.Color.Black
        Me.rdDistancia.Location = New System.Drawing.Point(9, 33)
        Me.rdDistancia.Name = "rdDistancia"
        Me.rdDistancia.Size = New System.Drawing.Size(154, 17)
        Me.rdDistancia.TabIndex = 1
        Me.rdDistancia.TabStop = True
        Me.rdDistancia.Text = "Distância Média Estatística"
        Me.rdDistancia.UseVisualStyleBackColor = True
        '
        'rdReta
        '
        Me.rdReta.AutoSize = True
        Me.rdReta.ForeColor = System.Drawing.Color.Black
        Me.rdReta.Location = New System.Drawing.Point(9, 14)
        Me.rdReta.Name = "rdReta"
        Me.rdReta.Size = New System.Drawing.Size(92, 17)
        Me.rdReta.TabIndex = 0
        Me.rdReta.Text = "Reta Mediana"
        Me.rdReta.UseVisualStyleBackColor = True
        '
        'btnPadrao
        '
        Me.btnPadrao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPadrao.Location = New System.Drawing.Point(482, 20)
        Me.btnPadrao.Name = "btnPadrao"
        Me.btnPadrao.Size = New System.Drawing.Size(125, 35)
        Me.btnPadrao.TabIndex = 18
        Me.btnPadrao.Text = "Mostrar Clones"
        Me.btnPadrao.UseVisualStyleBackColor = True
        '
        'pnlSair
        '
        Me.pnlSair.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSair.Controls.Add(Me.lstI)
        Me.pnlSair.Location = New System.Drawing.Point(812, 395)
        Me.pnlSair.Name = "pnlSair"
        Me.pnlSair.Size = New System.Drawing.Size(10, 115)
        Me.pnlSair.TabIndex = 19
        Me.pnlSair.Visible = False
        '
        'btnSair
        '
        Me.btnSair.BackColor = System.Drawing.Color.Transparent
        Me.btnSair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSair.Image = CType(resources.GetObject("btnSair.Image"), System.Drawing.Image)
        Me.btnSair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSair.Location = New System.Drawing.Point(12, 105)
        Me.btnSair.Name = "btnSair"
        Me.btnSair.Size = New System.Drawing.Size(108, 33)
        Me.btnSair.TabIndex = 66
        Me.btnSair.Text = "&Fechar"
        Me.ToolTip1.SetToolTip(Me.btnSair, "Fechar janela Análise de desempenho...")
        Me.btnSair.UseVisualStyleBackColor = False
        '
        'btnPrognostico
        '
        Me.btnPrognostico.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrognostico.Image = CType(resources.GetObject("btnPrognostico.Image"), System.Drawing.Image)
        Me.btnPrognostico.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrognostico.Location = New System.Drawing.Point(12, 0)
        Me.btnPrognostico.Name = "btnPrognostico"
        Me.btnPrognostico.Size = New System.Drawing.Size(108, 40)
        Me.btnPrognostico.TabIndex = 31
        Me.btnPrognostico.Text = "Calcular Prognóstico"
        Me.btnPrognostico.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.btnPrognostico, "Faz prognóstico para o próximo jogo de acordo com os parâmetros selecionados para " & _
        "a análise das dezenas.")
        Me.btnPrognostico.UseVisualStyleBackColor = True
        '
        'pnlOrdenada
        '
        Me.pnlOrdenada.BackColor = System.Drawing.Color.Gainsboro
        Me.pnlOrdenada.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlOrdenada.Location = New System.Drawing.Point(797, 126)
        Me.pnlOrdenada.Name = "pnlOrdenada"
        Me.pnlOrdenada.Size = New System.Drawing.Size(30, 253)
        Me.pnlOrdenada.TabIndex = 20
        '
        'pnlStrSorteio
        '
        Me.pnlStrSorteio.AutoSize = True
        Me.pnlStrSorteio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlStrSorteio.Location = New System.Drawing.Point(674, 317)
        Me.pnlStrSorteio.Name = "pnlStrSorteio"
        Me.pnlStrSorteio.Size = New System.Drawing.Size(75, 20)
        Me.pnlStrSorteio.TabIndex = 21
        '
        'lblM
        '
        Me.lblM.AutoSize = True
        Me.lblM.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblM.Location = New System.Drawing.Point(763, 510)
        Me.lblM.Name = "lblM"
        Me.lblM.Size = New System.Drawing.Size(21, 15)
        Me.lblM.TabIndex = 22
        Me.lblM.Text = "55"
        Me.lblM.Visible = False
        '
        'pnlDown
        '
        Me.pnlDown.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlDown.Controls.Add(Me.pnlBtn)
        Me.pnlDown.Controls.Add(Me.pnlPadrao)
        Me.pnlDown.Controls.Add(Me.btnPosHscroll)
        Me.pnlDown.Location = New System.Drawing.Point(15, 489)
        Me.pnlDown.Name = "pnlDown"
        Me.pnlDown.Size = New System.Drawing.Size(803, 178)
        Me.pnlDown.TabIndex = 23
        '
        'pnlBtn
        '
        Me.pnlBtn.Controls.Add(Me.btnSobre)
        Me.pnlBtn.Controls.Add(Me.btnPrognostico)
        Me.pnlBtn.Controls.Add(Me.btnSair)
        Me.pnlBtn.Location = New System.Drawing.Point(656, 3)
        Me.pnlBtn.Name = "pnlBtn"
        Me.pnlBtn.Size = New System.Drawing.Size(135, 139)
        Me.pnlBtn.TabIndex = 68
        '
        'btnSobre
        '
        Me.btnSobre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSobre.Image = CType(resources.GetObject("btnSobre.Image"), System.Drawing.Image)
        Me.btnSobre.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSobre.Location = New System.Drawing.Point(12, 51)
        Me.btnSobre.Name = "btnSobre"
        Me.btnSobre.Size = New System.Drawing.Size(108, 40)
        Me.btnSobre.TabIndex = 67
        Me.btnSobre.Text = "Sobre Análises"
        Me.btnSobre.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnSobre, "Esclarecimentos sobre os métodos estatísticos usados na análise das dezenas.")
        Me.btnSobre.UseVisualStyleBackColor = True
        '
        'btnPosHscroll
        '
        Me.btnPosHscroll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPosHscroll.Location = New System.Drawing.Point(582, 107)
        Me.btnPosHscroll.Name = "btnPosHscroll"
        Me.btnPosHscroll.Size = New System.Drawing.Size(59, 53)
        Me.btnPosHscroll.TabIndex = 0
        Me.btnPosHscroll.Text = "PosHscrollGrafico"
        Me.btnPosHscroll.UseVisualStyleBackColor = True
        '
        'pnlUp
        '
        Me.pnlUp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlUp.Controls.Add(Me.pnlInfo)
        Me.pnlUp.Controls.Add(Me.pnlN)
        Me.pnlUp.Location = New System.Drawing.Point(15, 12)
        Me.pnlUp.Name = "pnlUp"
        Me.pnlUp.Size = New System.Drawing.Size(572, 108)
        Me.pnlUp.TabIndex = 24
        '
        'pnlGrafico
        '
        Me.pnlGrafico.AutoScroll = True
        Me.pnlGrafico.BackColor = System.Drawing.Color.Gainsboro
        Me.pnlGrafico.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlGrafico.Controls.Add(Me.picPerformance)
        Me.pnlGrafico.Controls.Add(Me.pnlAbcissa)
        Me.pnlGrafico.Controls.Add(Me.pnlStrSorteio)
        Me.pnlGrafico.Location = New System.Drawing.Point(15, 126)
        Me.pnlGrafico.Name = "pnlGrafico"
        Me.pnlGrafico.Size = New System.Drawing.Size(782, 357)
        Me.pnlGrafico.TabIndex = 25
        '
        'frmChart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(834, 671)
        Me.Controls.Add(Me.pnlSair)
        Me.Controls.Add(Me.pnlOrdenada)
        Me.Controls.Add(Me.pnlGrafico)
        Me.Controls.Add(Me.pnlUp)
        Me.Controls.Add(Me.pnlDown)
        Me.Controls.Add(Me.lblM)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmChart"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MegaMax  -  Análise de desempenho das dezenas..."
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.picPerformance, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlInfo.ResumeLayout(False)
        Me.pnlInfo.PerformLayout()
        Me.pnlPadrao.ResumeLayout(False)
        Me.pnlPadrao.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pnlSair.ResumeLayout(False)
        Me.pnlDown.ResumeLayout(False)
        Me.pnlBtn.ResumeLayout(False)
        Me.pnlUp.ResumeLayout(False)
        Me.pnlUp.PerformLayout()
        Me.pnlGrafico.ResumeLayout(False)
        Me.pnlGrafico.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents picPerformance As System.Windows.Forms.PictureBox
    Friend WithEvents pnlN As System.Windows.Forms.Panel
    Friend WithEvents pnlAbcissa As System.Windows.Forms.Panel
    Friend WithEvents pnlInfo As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblDezA As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblUltSorteio As System.Windows.Forms.Label
    Friend WithEvents lblUltSaiu As System.Windows.Forms.Label
    Friend WithEvents lblNumVezes As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents lstI As System.Windows.Forms.ListBox
    Friend WithEvents pnlPadrao As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cmbRefinar As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rdDistancia As System.Windows.Forms.RadioButton
    Friend WithEvents rdReta As System.Windows.Forms.RadioButton
    Friend WithEvents btnPadrao As System.Windows.Forms.Button
    Friend WithEvents rdRetaDistancia As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmbPontos As System.Windows.Forms.ComboBox
    Friend WithEvents lblEncontrados As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents pnlSair As System.Windows.Forms.Panel
    Friend WithEvents btnPrognostico As System.Windows.Forms.Button
    Friend WithEvents pnlOrdenada As System.Windows.Forms.Panel
    Friend WithEvents pnlStrSorteio As System.Windows.Forms.Panel
    Friend WithEvents lblM As System.Windows.Forms.Label
    Friend WithEvents btnSair As System.Windows.Forms.Button
    Friend WithEvents pnlDown As System.Windows.Forms.Panel
    Friend WithEvents pnlUp As System.Windows.Forms.Panel
    Friend WithEvents pnlGrafico As System.Windows.Forms.Panel
    Friend WithEvents btnPosHscroll As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents pnlBtn As System.Windows.Forms.Panel
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnSobre As System.Windows.Forms.Button
End Class
