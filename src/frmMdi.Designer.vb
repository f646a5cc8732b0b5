<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMdi
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents pnlMdi As System.Windows.Forms.Panel

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ' Note: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.  
    ' Do not modify it using the code editor.
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents picMega As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents btnIdeias As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnDireito As System.Windows.Forms.Button
    Friend WithEvents btnJogar As System.Windows.Forms.Button
    Friend WithEvents btnMeusJogos As System.Windows.Forms.Button
    Friend WithEvents btnEstatistica As System.Windows.Forms.Button
    Friend WithEvents btnSair As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMdi))
        Me.pnlMdi = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.picMega = New System.Windows.Forms.PictureBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.btnIdeias = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnDireito = New System.Windows.Forms.Button()
        Me.btnSair = New System.Windows.Forms.Button()
        Me.btnJogar = New System.Windows.Forms.Button()
        Me.btnMeusJogos = New System.Windows.Forms.Button()
        Me.btnEstatistica = New System.Windows.Forms.Button()
        Me.pnlMdi.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMega, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlMdi
        '
        Me.pnlMdi.Controls.Add(Me.PictureBox2)
        Me.pnlMdi.Controls.Add(Me.PictureBox1)
        Me.pnlMdi.Location = New System.Drawing.Point(23, 253)
        Me.pnlMdi.Name = "pnlMdi"
        Me.pnlMdi.Size = New System.Drawing.Size(217, 32)
        Me.pnlMdi.TabIndex = 4
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(103, 7)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(77, 10)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(6, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(93, 17)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'picMega
        '
        Me.picMega.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMega.Image = CType(resources.GetObject("picMega.Image"), System.Drawing.Image)
        Me.picMega.Location = New System.Drawing.Point(170, 105)
        Me.picMega.Name = "picMega"
        Me.picMega.Size = New System.Drawing.Size(178, 36)
        Me.picMega.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMega.TabIndex = 5
        Me.picMega.TabStop = False
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.Black
        Me.TextBox1.Location = New System.Drawing.Point(30, 165)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(256, 79)
        Me.TextBox1.TabIndex = 12
        Me.TextBox1.TabStop = False
        Me.TextBox1.Text = "MegaMax cria jogos da mega-sena usando critérios." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Compara com os resul" & _
            "tados de todos os sorteios." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Faz análises estatísti" & _
            "cas." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Imprime listagens e  volantes." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Salva seus jogos preferidos." & _
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "E mais..."
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(15, 18)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(242, 35)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 14
        Me.PictureBox4.TabStop = False
        '
        'btnIdeias
        '
        Me.btnIdeias.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIdeias.Location = New System.Drawing.Point(437, 93)
        Me.btnIdeias.Name = "btnIdeias"
        Me.btnIdeias.Size = New System.Drawing.Size(88, 40)
        Me.btnIdeias.TabIndex = 17
        Me.btnIdeias.Text = "idéias a fazer"
        Me.btnIdeias.Visible = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkGray
        Me.Label1.Location = New System.Drawing.Point(187, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 13)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "versão 2.0"
        '
        'btnDireito
        '
        Me.btnDireito.BackColor = System.Drawing.Color.Navy
        Me.btnDireito.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnDireito.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDireito.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDireito.ForeColor = System.Drawing.Color.White
        Me.btnDireito.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDireito.Location = New System.Drawing.Point(400, 51)
        Me.btnDireito.Name = "btnDireito"
        Me.btnDireito.Size = New System.Drawing.Size(113, 25)
        Me.btnDireito.TabIndex = 23
        Me.btnDireito.Text = "Ajuda"
        Me.btnDireito.UseVisualStyleBackColor = False
        '
        'btnSair
        '
        Me.btnSair.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnSair.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnSair.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSair.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSair.ForeColor = System.Drawing.Color.White
        Me.btnSair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSair.Location = New System.Drawing.Point(400, 16)
        Me.btnSair.Name = "btnSair"
        Me.btnSair.Size = New System.Drawing.Size(113, 25)
        Me.btnSair.TabIndex = 24
        Me.btnSair.Text = "Sair"
        Me.btnSair.UseVisualStyleBackColor = False
        '
        'btnJogar
        '
        Me.btnJogar.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnJogar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnJogar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnJogar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJogar.ForeColor = System.Drawing.Color.White
        Me.btnJogar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnJogar.Location = New System.Drawing.Point(400, 171)
        Me.btnJogar.Name = "btnJogar"
        Me.btnJogar.Size = New System.Drawing.Size(113, 25)
        Me.btnJogar.TabIndex = 25
        Me.btnJogar.Text = "Jogar"
        Me.btnJogar.UseVisualStyleBackColor = False
        '
        'btnMeusJogos
        '
        Me.btnMeusJogos.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnMeusJogos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnMeusJogos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMeusJogos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMeusJogos.ForeColor = System.Drawing.Color.White
        Me.btnMeusJogos.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMeusJogos.Location = New System.Drawing.Point(400, 238)
        Me.btnMeusJogos.Name = "btnMeusJogos"
        Me.btnMeusJogos.Size = New System.Drawing.Size(113, 25)
        Me.btnMeusJogos.TabIndex = 26
        Me.btnMeusJogos.Text = "Meus jogos..."
        Me.btnMeusJogos.UseVisualStyleBackColor = False
        '
        'btnEstatistica
        '
        Me.btnEstatistica.BackColor = System.Drawing.Color.Navy
        Me.btnEstatistica.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnEstatistica.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEstatistica.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEstatistica.ForeColor = System.Drawing.Color.White
        Me.btnEstatistica.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEstatistica.Location = New System.Drawing.Point(400, 205)
        Me.btnEstatistica.Name = "btnEstatistica"
        Me.btnEstatistica.Size = New System.Drawing.Size(113, 25)
        Me.btnEstatistica.TabIndex = 27
        Me.btnEstatistica.Text = "Estatísticas"
        Me.btnEstatistica.UseVisualStyleBackColor = False
        '
        'frmMdi
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(535, 294)
        Me.Controls.Add(Me.btnEstatistica)
        Me.Controls.Add(Me.btnMeusJogos)
        Me.Controls.Add(Me.btnJogar)
        Me.Controls.Add(Me.btnSair)
        Me.Controls.Add(Me.btnDireito)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.picMega)
        Me.Controls.Add(Me.btnIdeias)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.pnlMdi)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmMdi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MegaMax  *   maximizando chances,  minimizando custos..."
        Me.pnlMdi.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMega, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
