<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditar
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEditar))
        Me.rchResultado = New System.Windows.Forms.RichTextBox()
        Me.pnlResultado = New System.Windows.Forms.Panel()
        Me.btnFechar = New System.Windows.Forms.Button()
        Me.pnlCalendario = New System.Windows.Forms.Panel()
        Me.picFecharCalendario = New System.Windows.Forms.PictureBox()
        Me.calendario = New System.Windows.Forms.MonthCalendar()
        Me.pnlDezenas = New System.Windows.Forms.Panel()
        Me.picCal2 = New System.Windows.Forms.PictureBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtDia = New System.Windows.Forms.MaskedTextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txt5 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txt4 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txt3 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt2 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblSorteio = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnSalvar = New System.Windows.Forms.Button()
        Me.btnLimpar = New System.Windows.Forms.Button()
        Me.btnNovo = New System.Windows.Forms.Button()
        Me.dgvResultado = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnlResultado.SuspendLayout()
        Me.pnlCalendario.SuspendLayout()
        CType(Me.picFecharCalendario, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDezenas.SuspendLayout()
        CType(Me.picCal2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.dgvResultado, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'rchResultado
        '
        Me.rchResultado.Location = New System.Drawing.Point(526, 40)
        Me.rchResultado.Name = "rchResultado"
        Me.rchResultado.Size = New System.Drawing.Size(355, 180)
        Me.rchResultado.TabIndex = 0
        Me.rchResultado.Text = ""
        Me.rchResultado.Visible = False
        '
        'pnlResultado
        '
        Me.pnlResultado.Controls.Add(Me.btnFechar)
        Me.pnlResultado.Controls.Add(Me.pnlCalendario)
        Me.pnlResultado.Controls.Add(Me.rchResultado)
        Me.pnlResultado.Controls.Add(Me.pnlDezenas)
        Me.pnlResultado.Controls.Add(Me.Panel1)
        Me.pnlResultado.Controls.Add(Me.dgvResultado)
        Me.pnlResultado.Controls.Add(Me.Label1)
        Me.pnlResultado.Controls.Add(Me.Label8)
        Me.pnlResultado.Location = New System.Drawing.Point(19, 38)
        Me.pnlResultado.Name = "pnlResultado"
        Me.pnlResultado.Size = New System.Drawing.Size(898, 482)
        Me.pnlResultado.TabIndex = 1
        '
        'btnFechar
        '
        Me.btnFechar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFechar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFechar.Image = CType(resources.GetObject("btnFechar.Image"), System.Drawing.Image)
        Me.btnFechar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFechar.Location = New System.Drawing.Point(789, 0)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.Size = New System.Drawing.Size(92, 36)
        Me.btnFechar.TabIndex = 91
        Me.btnFechar.Text = "Fechar"
        '
        'pnlCalendario
        '
        Me.pnlCalendario.BackColor = System.Drawing.Color.LightSteelBlue
        Me.pnlCalendario.Controls.Add(Me.picFecharCalendario)
        Me.pnlCalendario.Controls.Add(Me.calendario)
        Me.pnlCalendario.Location = New System.Drawing.Point(622, 157)
        Me.pnlCalendario.Name = "pnlCalendario"
        Me.pnlCalendario.Size = New System.Drawing.Size(249, 192)
        Me.pnlCalendario.TabIndex = 10
        Me.pnlCalendario.Visible = False
        '
        'picFecharCalendario
        '
        Me.picFecharCalendario.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picFecharCalendario.Image = CType(resources.GetObject("picFecharCalendario.Image"), System.Drawing.Image)
        Me.picFecharCalendario.Location = New System.Drawing.Point(219, 2)
        Me.picFecharCalendario.Name = "picFecharCalendario"
        Me.picFecharCalendario.Size = New System.Drawing.Size(16, 16)
        Me.picFecharCalendario.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picFecharCalendario.TabIndex = 86
        Me.picFecharCalendario.TabStop = False
        '
        'calendario
        '
        Me.calendario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.calendario.Location = New System.Drawing.Point(9, 18)
        Me.calendario.Name = "calendario"
        Me.calendario.ShowToday = False
        Me.calendario.TabIndex = 84
        Me.calendario.TitleBackColor = System.Drawing.Color.SteelBlue
        '
        'pnlDezenas
        '
        Me.pnlDezenas.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.pnlDezenas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlDezenas.Controls.Add(Me.picCal2)
        Me.pnlDezenas.Controls.Add(Me.Label13)
        Me.pnlDezenas.Controls.Add(Me.txtDia)
        Me.pnlDezenas.Controls.Add(Me.Label9)
        Me.pnlDezenas.Controls.Add(Me.txt5)
        Me.pnlDezenas.Controls.Add(Me.Label7)
        Me.pnlDezenas.Controls.Add(Me.txt4)
        Me.pnlDezenas.Controls.Add(Me.Label6)
        Me.pnlDezenas.Controls.Add(Me.txt3)
        Me.pnlDezenas.Controls.Add(Me.Label4)
        Me.pnlDezenas.Controls.Add(Me.txt2)
        Me.pnlDezenas.Controls.Add(Me.Label5)
        Me.pnlDezenas.Controls.Add(Me.lblSorteio)
        Me.pnlDezenas.Controls.Add(Me.Label3)
        Me.pnlDezenas.Controls.Add(Me.txt1)
        Me.pnlDezenas.Controls.Add(Me.Label2)
        Me.pnlDezenas.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlDezenas.Location = New System.Drawing.Point(458, 266)
        Me.pnlDezenas.Name = "pnlDezenas"
        Me.pnlDezenas.Size = New System.Drawing.Size(296, 193)
        Me.pnlDezenas.TabIndex = 10
        '
        'picCal2
        '
        Me.picCal2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picCal2.Image = CType(resources.GetObject("picCal2.Image"), System.Drawing.Image)
        Me.picCal2.Location = New System.Drawing.Point(128, 87)
        Me.picCal2.Name = "picCal2"
        Me.picCal2.Size = New System.Drawing.Size(23, 23)
        Me.picCal2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCal2.TabIndex = 91
        Me.picCal2.TabStop = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(14, 66)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(46, 17)
        Me.Label13.TabIndex = 89
        Me.Label13.Text = "Data: "
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtDia
        '
        Me.txtDia.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtDia.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDia.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDia.Location = New System.Drawing.Point(17, 90)
        Me.txtDia.Mask = "00/00/0000"
        Me.txtDia.Name = "txtDia"
        Me.txtDia.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtDia.Size = New System.Drawing.Size(105, 19)
        Me.txtDia.TabIndex = 0
        Me.txtDia.ValidatingType = GetType(Date)
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(207, 150)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(16, 17)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "5"
        '
        'txt5
        '
        Me.txt5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt5.Location = New System.Drawing.Point(239, 147)
        Me.txt5.MaxLength = 2
        Me.txt5.Name = "txt5"
        Me.txt5.Size = New System.Drawing.Size(33, 26)
        Me.txt5.TabIndex = 6
        Me.txt5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(207, 120)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(16, 17)
        Me.Label7.TabIndex = 20
        Me.Label7.Text = "4"
        '
        'txt4
        '
        Me.txt4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt4.Location = New System.Drawing.Point(239, 117)
        Me.txt4.MaxLength = 2
        Me.txt4.Name = "txt4"
        Me.txt4.Size = New System.Drawing.Size(33, 26)
        Me.txt4.TabIndex = 5
        Me.txt4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(207, 90)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(16, 17)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "3"
        '
        'txt3
        '
        Me.txt3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt3.Location = New System.Drawing.Point(239, 87)
        Me.txt3.MaxLength = 2
        Me.txt3.Name = "txt3"
        Me.txt3.Size = New System.Drawing.Size(33, 26)
        Me.txt3.TabIndex = 4
        Me.txt3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(207, 59)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(16, 17)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "2"
        '
        'txt2
        '
        Me.txt2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt2.Location = New System.Drawing.Point(239, 56)
        Me.txt2.MaxLength = 2
        Me.txt2.Name = "txt2"
        Me.txt2.Size = New System.Drawing.Size(33, 26)
        Me.txt2.TabIndex = 3
        Me.txt2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(207, 29)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(16, 17)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "1"
        '
        'lblSorteio
        '
        Me.lblSorteio.AutoSize = True
        Me.lblSorteio.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSorteio.ForeColor = System.Drawing.Color.Indigo
        Me.lblSorteio.Location = New System.Drawing.Point(81, 26)
        Me.lblSorteio.Name = "lblSorteio"
        Me.lblSorteio.Size = New System.Drawing.Size(32, 24)
        Me.lblSorteio.TabIndex = 10
        Me.lblSorteio.Text = "01"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(14, 29)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 17)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Sorteio:"
        '
        'txt1
        '
        Me.txt1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt1.Location = New System.Drawing.Point(239, 26)
        Me.txt1.MaxLength = 2
        Me.txt1.Name = "txt1"
        Me.txt1.Size = New System.Drawing.Size(33, 26)
        Me.txt1.TabIndex = 2
        Me.txt1.Text = "33"
        Me.txt1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(207, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 17)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Dezenas:"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnSalvar)
        Me.Panel1.Controls.Add(Me.btnLimpar)
        Me.Panel1.Controls.Add(Me.btnNovo)
        Me.Panel1.Location = New System.Drawing.Point(786, 333)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(105, 127)
        Me.Panel1.TabIndex = 9
        '
        'btnSalvar
        '
        Me.btnSalvar.Enabled = False
        Me.btnSalvar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalvar.Location = New System.Drawing.Point(3, 85)
        Me.btnSalvar.Name = "btnSalvar"
        Me.btnSalvar.Size = New System.Drawing.Size(92, 37)
        Me.btnSalvar.TabIndex = 8
        Me.btnSalvar.Text = "&Salvar"
        Me.ToolTip1.SetToolTip(Me.btnSalvar, "Salva o novo resultado incluído.")
        Me.btnSalvar.UseVisualStyleBackColor = True
        '
        'btnLimpar
        '
        Me.btnLimpar.Enabled = False
        Me.btnLimpar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLimpar.Location = New System.Drawing.Point(3, 44)
        Me.btnLimpar.Name = "btnLimpar"
        Me.btnLimpar.Size = New System.Drawing.Size(92, 28)
        Me.btnLimpar.TabIndex = 7
        Me.btnLimpar.Text = "&Limpar"
        Me.btnLimpar.UseVisualStyleBackColor = True
        '
        'btnNovo
        '
        Me.btnNovo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNovo.Location = New System.Drawing.Point(3, 8)
        Me.btnNovo.Name = "btnNovo"
        Me.btnNovo.Size = New System.Drawing.Size(92, 28)
        Me.btnNovo.TabIndex = 6
        Me.btnNovo.Text = "&Novo"
        Me.ToolTip1.SetToolTip(Me.btnNovo, "Permite a inclusão de novo resultado.")
        Me.btnNovo.UseVisualStyleBackColor = True
        '
        'dgvResultado
        '
        Me.dgvResultado.AllowUserToAddRows = False
        Me.dgvResultado.AllowUserToDeleteRows = False
        Me.dgvResultado.AllowUserToResizeRows = False
        Me.dgvResultado.BackgroundColor = System.Drawing.Color.White
        Me.dgvResultado.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvResultado.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvResultado.Location = New System.Drawing.Point(19, 40)
        Me.dgvResultado.Name = "dgvResultado"
        Me.dgvResultado.ReadOnly = True
        Me.dgvResultado.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvResultado.Size = New System.Drawing.Size(420, 422)
        Me.dgvResultado.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Indigo
        Me.Label1.Location = New System.Drawing.Point(269, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(430, 20)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Edição do arquivo de resultados: QuinaResultado.txt"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Indigo
        Me.Label8.Location = New System.Drawing.Point(464, 210)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(340, 51)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "Entre com as 5 dezenas em qualquer ordem." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Clique em -Salvar- para inc" & _
    "luir o novo resultado." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Para modificar os resultados, use um edi" & _
    "tor de texto."
        '
        'frmEditar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(929, 539)
        Me.Controls.Add(Me.pnlResultado)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEditar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "QuinaMax  -  Editar arquivo de resultados..."
        Me.pnlResultado.ResumeLayout(False)
        Me.pnlResultado.PerformLayout()
        Me.pnlCalendario.ResumeLayout(False)
        CType(Me.picFecharCalendario, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDezenas.ResumeLayout(False)
        Me.pnlDezenas.PerformLayout()
        CType(Me.picCal2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.dgvResultado, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rchResultado As System.Windows.Forms.RichTextBox
    Friend WithEvents pnlResultado As System.Windows.Forms.Panel
    Friend WithEvents dgvResultado As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pnlDezenas As System.Windows.Forms.Panel
    Friend WithEvents txt1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnSalvar As System.Windows.Forms.Button
    Friend WithEvents btnLimpar As System.Windows.Forms.Button
    Friend WithEvents btnNovo As System.Windows.Forms.Button
    Friend WithEvents lblSorteio As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txt4 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txt3 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt2 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txt5 As System.Windows.Forms.TextBox
    Friend WithEvents picCal2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtDia As System.Windows.Forms.MaskedTextBox
    Friend WithEvents pnlCalendario As System.Windows.Forms.Panel
    Friend WithEvents picFecharCalendario As System.Windows.Forms.PictureBox
    Friend WithEvents calendario As System.Windows.Forms.MonthCalendar
    Friend WithEvents btnFechar As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
