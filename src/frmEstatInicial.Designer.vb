<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEstatInicial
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEstatInicial))
        Me.btnResultado = New System.Windows.Forms.Button()
        Me.btnSair = New System.Windows.Forms.Button()
        Me.btnAnalise = New System.Windows.Forms.Button()
        Me.btnEstatistica = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnlResultado = New System.Windows.Forms.Panel()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblDiaSorteio = New System.Windows.Forms.Label()
        Me.lblSorteio = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.pnlResultado.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnResultado
        '
        Me.btnResultado.BackColor = System.Drawing.Color.DarkGreen
        Me.btnResultado.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnResultado.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnResultado.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnResultado.ForeColor = System.Drawing.Color.White
        Me.btnResultado.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnResultado.Location = New System.Drawing.Point(39, 28)
        Me.btnResultado.Name = "btnResultado"
        Me.btnResultado.Size = New System.Drawing.Size(113, 42)
        Me.btnResultado.TabIndex = 4
        Me.btnResultado.Text = "Resultados"
        Me.btnResultado.UseVisualStyleBackColor = False
        '
        'btnSair
        '
        Me.btnSair.BackColor = System.Drawing.Color.DarkGreen
        Me.btnSair.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnSair.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSair.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSair.ForeColor = System.Drawing.Color.White
        Me.btnSair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSair.Location = New System.Drawing.Point(39, 241)
        Me.btnSair.Name = "btnSair"
        Me.btnSair.Size = New System.Drawing.Size(113, 42)
        Me.btnSair.TabIndex = 5
        Me.btnSair.Text = "Sair"
        Me.btnSair.UseVisualStyleBackColor = False
        '
        'btnAnalise
        '
        Me.btnAnalise.BackColor = System.Drawing.Color.DarkGreen
        Me.btnAnalise.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnAnalise.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAnalise.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnalise.ForeColor = System.Drawing.Color.White
        Me.btnAnalise.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAnalise.Location = New System.Drawing.Point(39, 151)
        Me.btnAnalise.Name = "btnAnalise"
        Me.btnAnalise.Size = New System.Drawing.Size(113, 42)
        Me.btnAnalise.TabIndex = 6
        Me.btnAnalise.Text = "Análise e" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Prognóstico"
        Me.btnAnalise.UseVisualStyleBackColor = False
        '
        'btnEstatistica
        '
        Me.btnEstatistica.BackColor = System.Drawing.Color.DarkGreen
        Me.btnEstatistica.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnEstatistica.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEstatistica.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEstatistica.ForeColor = System.Drawing.Color.White
        Me.btnEstatistica.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEstatistica.Location = New System.Drawing.Point(39, 89)
        Me.btnEstatistica.Name = "btnEstatistica"
        Me.btnEstatistica.Size = New System.Drawing.Size(113, 42)
        Me.btnEstatistica.TabIndex = 7
        Me.btnEstatistica.Text = "Estatísticas"
        Me.btnEstatistica.UseVisualStyleBackColor = False
        '
        'pnlResultado
        '
        Me.pnlResultado.AutoScroll = True
        Me.pnlResultado.BackColor = System.Drawing.Color.White
        Me.pnlResultado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlResultado.Controls.Add(Me.LinkLabel2)
        Me.pnlResultado.Controls.Add(Me.LinkLabel1)
        Me.pnlResultado.Controls.Add(Me.TextBox5)
        Me.pnlResultado.Controls.Add(Me.TextBox4)
        Me.pnlResultado.Controls.Add(Me.TextBox3)
        Me.pnlResultado.Controls.Add(Me.Label3)
        Me.pnlResultado.Controls.Add(Me.Panel2)
        Me.pnlResultado.Controls.Add(Me.TextBox2)
        Me.pnlResultado.Location = New System.Drawing.Point(178, 12)
        Me.pnlResultado.Name = "pnlResultado"
        Me.pnlResultado.Size = New System.Drawing.Size(369, 289)
        Me.pnlResultado.TabIndex = 8
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.LinkColor = System.Drawing.Color.DarkGreen
        Me.LinkLabel2.Location = New System.Drawing.Point(4, 342)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(330, 13)
        Me.LinkLabel2.TabIndex = 14
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "http://www1.caixa.gov.br/loterias/loterias/megasena/download.asp"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.LinkColor = System.Drawing.Color.DarkGreen
        Me.LinkLabel1.Location = New System.Drawing.Point(10, 433)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(227, 13)
        Me.LinkLabel1.TabIndex = 13
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "http://www.programa-loteria.example/download.htm"
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.Color.White
        Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox5.Location = New System.Drawing.Point(5, 451)
        Me.TextBox5.Multiline = True
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ReadOnly = True
        Me.TextBox5.Size = New System.Drawing.Size(341, 79)
        Me.TextBox5.TabIndex = 12
        Me.TextBox5.Text = resources.GetString("TextBox5.Text")
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.White
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox4.Location = New System.Drawing.Point(6, 362)
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(341, 79)
        Me.TextBox4.TabIndex = 10
        Me.TextBox4.Text = "pode-se baixar todos os resultados. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Mas ainda precisa editar o arquivo de resultados (MegaResultado.txt)" & _
            " inserindo os  resultados ausentes." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "No site:"
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.White
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Location = New System.Drawing.Point(6, 166)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(341, 181)
        Me.TextBox3.TabIndex = 8
        Me.TextBox3.Text = resources.GetString("TextBox3.Text")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(11, 150)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(222, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Atualizando o arquivo de resultados..."
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.lblDiaSorteio)
        Me.Panel2.Controls.Add(Me.lblSorteio)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Location = New System.Drawing.Point(10, 7)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(304, 76)
        Me.Panel2.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(2, 2)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(238, 13)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Clique em -Estatísticas- para obter a listagem dos"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(3, 17)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(155, 13)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "resultados baseada no arquivo "
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(157, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(113, 13)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "MegaResultado.txt"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 37)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(126, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Atualizado até o sorteio:  "
        '
        'lblDiaSorteio
        '
        Me.lblDiaSorteio.AutoSize = True
        Me.lblDiaSorteio.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiaSorteio.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblDiaSorteio.Location = New System.Drawing.Point(108, 52)
        Me.lblDiaSorteio.Name = "lblDiaSorteio"
        Me.lblDiaSorteio.Size = New System.Drawing.Size(90, 18)
        Me.lblDiaSorteio.TabIndex = 9
        Me.lblDiaSorteio.Text = "99/99/9999"
        '
        'lblSorteio
        '
        Me.lblSorteio.AutoSize = True
        Me.lblSorteio.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSorteio.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblSorteio.Location = New System.Drawing.Point(149, 33)
        Me.lblSorteio.Name = "lblSorteio"
        Me.lblSorteio.Size = New System.Drawing.Size(44, 18)
        Me.lblSorteio.TabIndex = 8
        Me.lblSorteio.Text = "9999"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Data do sorteio:  "
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.White
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Location = New System.Drawing.Point(6, 89)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(329, 67)
        Me.TextBox2.TabIndex = 5
        Me.TextBox2.Text = "As tabelas estatísticas e as análises das dezenas usam os dados do arquivo de resu" & _
            "ltados." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "O prognóstico para o próximo sorteio: atualizar, antes, o arquivo de resu" & _
            "ltados."
        '
        'frmEstatInicial
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(559, 313)
        Me.Controls.Add(Me.pnlResultado)
        Me.Controls.Add(Me.btnEstatistica)
        Me.Controls.Add(Me.btnAnalise)
        Me.Controls.Add(Me.btnSair)
        Me.Controls.Add(Me.btnResultado)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEstatInicial"
        Me.Text = "MegaMax - resultados, tabelas e prognóstico"
        Me.pnlResultado.ResumeLayout(False)
        Me.pnlResultado.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnResultado As System.Windows.Forms.Button
    Friend WithEvents btnSair As System.Windows.Forms.Button
    Friend WithEvents btnAnalise As System.Windows.Forms.Button
    Friend WithEvents btnEstatistica As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents pnlResultado As System.Windows.Forms.Panel
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblDiaSorteio As System.Windows.Forms.Label
    Friend WithEvents lblSorteio As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
