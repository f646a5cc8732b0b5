<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrognosticoNew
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrognosticoNew))
        Me.dgvPrognostico = New System.Windows.Forms.DataGridView()
        Me.lblM = New System.Windows.Forms.Label()
        Me.pnlN = New System.Windows.Forms.Panel()
        Me.pnlButton = New System.Windows.Forms.Panel()
        Me.btnAceitar = New System.Windows.Forms.Button()
        Me.btnLimparDezenas = New System.Windows.Forms.Button()
        Me.pnlNumDezenas = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblNumDezenas = New System.Windows.Forms.Label()
        Me.btnCriarPrognostico = New System.Windows.Forms.Button()
        Me.btnAjuda = New System.Windows.Forms.Button()
        Me.pnlMain = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnFechar = New System.Windows.Forms.Button()
        Me.pnlNum = New System.Windows.Forms.Panel()
        CType(Me.dgvPrognostico, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlButton.SuspendLayout()
        Me.pnlNumDezenas.SuspendLayout()
        Me.pnlMain.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pnlNum.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvPrognostico
        '
        Me.dgvPrognostico.AllowUserToAddRows = False
        Me.dgvPrognostico.AllowUserToDeleteRows = False
        Me.dgvPrognostico.AllowUserToOrderColumns = True
        Me.dgvPrognostico.AllowUserToResizeColumns = False
        Me.dgvPrognostico.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvPrognostico.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvPrognostico.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvPrognostico.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvPrognostico.Location = New System.Drawing.Point(13, 23)
        Me.dgvPrognostico.Name = "dgvPrognostico"
        Me.dgvPrognostico.ReadOnly = True
        Me.dgvPrognostico.Size = New System.Drawing.Size(465, 398)
        Me.dgvPrognostico.TabIndex = 4
        '
        'lblM
        '
        Me.lblM.AutoSize = True
        Me.lblM.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblM.Location = New System.Drawing.Point(303, 433)
        Me.lblM.Name = "lblM"
        Me.lblM.Size = New System.Drawing.Size(21, 15)
        Me.lblM.TabIndex = 23
        Me.lblM.Text = "55"
        Me.lblM.Visible = False
        '
        'pnlN
        '
        Me.pnlN.AutoSize = True
        Me.pnlN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlN.Location = New System.Drawing.Point(10, 9)
        Me.pnlN.Name = "pnlN"
        Me.pnlN.Size = New System.Drawing.Size(185, 187)
        Me.pnlN.TabIndex = 6
        '
        'pnlButton
        '
        Me.pnlButton.AutoSize = True
        Me.pnlButton.Controls.Add(Me.btnAceitar)
        Me.pnlButton.Controls.Add(Me.btnLimparDezenas)
        Me.pnlButton.Controls.Add(Me.pnlNumDezenas)
        Me.pnlButton.Location = New System.Drawing.Point(201, 41)
        Me.pnlButton.Name = "pnlButton"
        Me.pnlButton.Size = New System.Drawing.Size(180, 158)
        Me.pnlButton.TabIndex = 76
        '
        'btnAceitar
        '
        Me.btnAceitar.Enabled = False
        Me.btnAceitar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceitar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceitar.Location = New System.Drawing.Point(5, 123)
        Me.btnAceitar.Name = "btnAceitar"
        Me.btnAceitar.Size = New System.Drawing.Size(105, 32)
        Me.btnAceitar.TabIndex = 1
        Me.btnAceitar.Text = "Aceitar Jogo"
        Me.btnAceitar.UseVisualStyleBackColor = True
        '
        'btnLimparDezenas
        '
        Me.btnLimparDezenas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLimparDezenas.Location = New System.Drawing.Point(5, 74)
        Me.btnLimparDezenas.Name = "btnLimparDezenas"
        Me.btnLimparDezenas.Size = New System.Drawing.Size(105, 32)
        Me.btnLimparDezenas.TabIndex = 7
        Me.btnLimparDezenas.Text = "Limpar"
        Me.btnLimparDezenas.UseVisualStyleBackColor = True
        '
        'pnlNumDezenas
        '
        Me.pnlNumDezenas.Controls.Add(Me.Label3)
        Me.pnlNumDezenas.Controls.Add(Me.lblNumDezenas)
        Me.pnlNumDezenas.Location = New System.Drawing.Point(5, 0)
        Me.pnlNumDezenas.Name = "pnlNumDezenas"
        Me.pnlNumDezenas.Size = New System.Drawing.Size(94, 44)
        Me.pnlNumDezenas.TabIndex = 77
        Me.pnlNumDezenas.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(4, 2)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(87, 15)
        Me.Label3.TabIndex = 84
        Me.Label3.Text = "Núm.dezenas:"
        '
        'lblNumDezenas
        '
        Me.lblNumDezenas.AutoSize = True
        Me.lblNumDezenas.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumDezenas.ForeColor = System.Drawing.Color.Green
        Me.lblNumDezenas.Location = New System.Drawing.Point(35, 21)
        Me.lblNumDezenas.Name = "lblNumDezenas"
        Me.lblNumDezenas.Size = New System.Drawing.Size(24, 16)
        Me.lblNumDezenas.TabIndex = 72
        Me.lblNumDezenas.Text = "00"
        '
        'btnCriarPrognostico
        '
        Me.btnCriarPrognostico.BackColor = System.Drawing.Color.Transparent
        Me.btnCriarPrognostico.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnCriarPrognostico.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.btnCriarPrognostico.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCriarPrognostico.ForeColor = System.Drawing.Color.Black
        Me.btnCriarPrognostico.Image = CType(resources.GetObject("btnCriarPrognostico.Image"), System.Drawing.Image)
        Me.btnCriarPrognostico.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCriarPrognostico.Location = New System.Drawing.Point(19, 16)
        Me.btnCriarPrognostico.Name = "btnCriarPrognostico"
        Me.btnCriarPrognostico.Size = New System.Drawing.Size(140, 49)
        Me.btnCriarPrognostico.TabIndex = 78
        Me.btnCriarPrognostico.Text = "Criar " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Prognóstico"
        Me.btnCriarPrognostico.UseVisualStyleBackColor = False
        '
        'btnAjuda
        '
        Me.btnAjuda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAjuda.Image = CType(resources.GetObject("btnAjuda.Image"), System.Drawing.Image)
        Me.btnAjuda.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAjuda.Location = New System.Drawing.Point(177, 33)
        Me.btnAjuda.Name = "btnAjuda"
        Me.btnAjuda.Size = New System.Drawing.Size(98, 32)
        Me.btnAjuda.TabIndex = 79
        Me.btnAjuda.Text = "Sobre"
        Me.btnAjuda.UseVisualStyleBackColor = True
        '
        'pnlMain
        '
        Me.pnlMain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Controls.Add(Me.Label1)
        Me.pnlMain.Controls.Add(Me.Panel2)
        Me.pnlMain.Controls.Add(Me.pnlNum)
        Me.pnlMain.Controls.Add(Me.lblM)
        Me.pnlMain.Controls.Add(Me.dgvPrognostico)
        Me.pnlMain.Location = New System.Drawing.Point(21, 29)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(907, 470)
        Me.pnlMain.TabIndex = 80
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Green
        Me.Label2.Location = New System.Drawing.Point(565, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(253, 15)
        Me.Label2.TabIndex = 83
        Me.Label2.Text = "Prognósticos para o próximo concurso"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Green
        Me.Label1.Location = New System.Drawing.Point(11, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(440, 15)
        Me.Label1.TabIndex = 78
        Me.Label1.Text = "Clique no título para ordenar a coluna. Clique novamente para inverter a ordem."
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnFechar)
        Me.Panel2.Controls.Add(Me.btnCriarPrognostico)
        Me.Panel2.Controls.Add(Me.btnAjuda)
        Me.Panel2.Location = New System.Drawing.Point(496, 343)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(406, 82)
        Me.Panel2.TabIndex = 82
        '
        'btnFechar
        '
        Me.btnFechar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFechar.Image = CType(resources.GetObject("btnFechar.Image"), System.Drawing.Image)
        Me.btnFechar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFechar.Location = New System.Drawing.Point(287, 33)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.Size = New System.Drawing.Size(98, 32)
        Me.btnFechar.TabIndex = 80
        Me.btnFechar.Text = " Fechar"
        Me.btnFechar.UseVisualStyleBackColor = True
        '
        'pnlNum
        '
        Me.pnlNum.BackColor = System.Drawing.Color.Transparent
        Me.pnlNum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlNum.Controls.Add(Me.pnlN)
        Me.pnlNum.Controls.Add(Me.pnlButton)
        Me.pnlNum.Location = New System.Drawing.Point(505, 45)
        Me.pnlNum.Name = "pnlNum"
        Me.pnlNum.Size = New System.Drawing.Size(386, 219)
        Me.pnlNum.TabIndex = 81
        '
        'frmPrognosticoNew
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(947, 518)
        Me.Controls.Add(Me.pnlMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmPrognosticoNew"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MegaMax - prognóstico para o próximo sorteio"
        Me.TopMost = True
        CType(Me.dgvPrognostico, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlButton.ResumeLayout(False)
        Me.pnlNumDezenas.ResumeLayout(False)
        Me.pnlNumDezenas.PerformLayout()
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.pnlNum.ResumeLayout(False)
        Me.pnlNum.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgvPrognostico As System.Windows.Forms.DataGridView
    Friend WithEvents lblM As System.Windows.Forms.Label
    Friend WithEvents pnlN As System.Windows.Forms.Panel
    Friend WithEvents pnlButton As System.Windows.Forms.Panel
    Friend WithEvents btnAceitar As System.Windows.Forms.Button
    Friend WithEvents btnLimparDezenas As System.Windows.Forms.Button
    Friend WithEvents pnlNumDezenas As System.Windows.Forms.Panel
    Friend WithEvents lblNumDezenas As System.Windows.Forms.Label
    Friend WithEvents btnCriarPrognostico As System.Windows.Forms.Button
    Friend WithEvents btnAjuda As System.Windows.Forms.Button
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents pnlNum As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnFechar As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
