<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmQuinaFechada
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmQuinaFechada))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblSel = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnExcluir = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.rdDuplaC = New System.Windows.Forms.RadioButton()
        Me.rdDuplaL = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblTotal = New System.Windows.Forms.Label()
        Me.lstQuinaFechada = New System.Windows.Forms.ListBox()
        Me.btnGerarSena = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblJoin = New System.Windows.Forms.Label()
        Me.lstJoinSena = New System.Windows.Forms.ListBox()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lbl2C = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lbl2L = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblQ = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dgvCriterioMais = New System.Windows.Forms.DataGridView()
        Me.lstQ = New System.Windows.Forms.ListBox()
        Me.btnSair = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgvCriterioMais, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.lblSel)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.lblTotal)
        Me.Panel1.Controls.Add(Me.lstQuinaFechada)
        Me.Panel1.Controls.Add(Me.btnGerarSena)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.lblJoin)
        Me.Panel1.Controls.Add(Me.lstJoinSena)
        Me.Panel1.Location = New System.Drawing.Point(40, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(519, 206)
        Me.Panel1.TabIndex = 99
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(182, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 16)
        Me.Label1.TabIndex = 108
        Me.Label1.Text = "Selecionados: "
        '
        'lblSel
        '
        Me.lblSel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSel.ForeColor = System.Drawing.Color.ForestGreen
        Me.lblSel.Location = New System.Drawing.Point(274, 3)
        Me.lblSel.Name = "lblSel"
        Me.lblSel.Size = New System.Drawing.Size(60, 16)
        Me.lblSel.TabIndex = 107
        Me.lblSel.Text = "00"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.btnExcluir)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.rdDuplaC)
        Me.Panel2.Controls.Add(Me.rdDuplaL)
        Me.Panel2.Location = New System.Drawing.Point(186, 24)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(144, 119)
        Me.Panel2.TabIndex = 106
        '
        'btnExcluir
        '
        Me.btnExcluir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExcluir.Location = New System.Drawing.Point(12, 88)
        Me.btnExcluir.Name = "btnExcluir"
        Me.btnExcluir.Size = New System.Drawing.Size(106, 24)
        Me.btnExcluir.TabIndex = 73
        Me.btnExcluir.Text = "Excluir"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.ForestGreen
        Me.Label2.Location = New System.Drawing.Point(13, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 34)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Excluir das Quinas" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "jogos com:"
        '
        'rdDuplaC
        '
        Me.rdDuplaC.Location = New System.Drawing.Point(3, 58)
        Me.rdDuplaC.Name = "rdDuplaC"
        Me.rdDuplaC.Size = New System.Drawing.Size(140, 16)
        Me.rdDuplaC.TabIndex = 3
        Me.rdDuplaC.Text = "Dupla ocorrência 2/C"
        '
        'rdDuplaL
        '
        Me.rdDuplaL.Location = New System.Drawing.Point(3, 39)
        Me.rdDuplaL.Name = "rdDuplaL"
        Me.rdDuplaL.Size = New System.Drawing.Size(140, 16)
        Me.rdDuplaL.TabIndex = 2
        Me.rdDuplaL.Text = "Dupla ocorrência 2/L"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(29, 5)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(59, 16)
        Me.Label5.TabIndex = 105
        Me.Label5.Text = "Quinas: "
        '
        'lblTotal
        '
        Me.lblTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.ForeColor = System.Drawing.Color.ForestGreen
        Me.lblTotal.Location = New System.Drawing.Point(86, 3)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(85, 16)
        Me.lblTotal.TabIndex = 104
        Me.lblTotal.Text = "00"
        '
        'lstQuinaFechada
        '
        Me.lstQuinaFechada.Location = New System.Drawing.Point(23, 24)
        Me.lstQuinaFechada.Name = "lstQuinaFechada"
        Me.lstQuinaFechada.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lstQuinaFechada.Size = New System.Drawing.Size(144, 160)
        Me.lstQuinaFechada.TabIndex = 103
        '
        'btnGerarSena
        '
        Me.btnGerarSena.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGerarSena.Location = New System.Drawing.Point(186, 161)
        Me.btnGerarSena.Name = "btnGerarSena"
        Me.btnGerarSena.Size = New System.Drawing.Size(145, 24)
        Me.btnGerarSena.TabIndex = 102
        Me.btnGerarSena.Text = ">> Gerar senas >>"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(344, 5)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(56, 16)
        Me.Label9.TabIndex = 101
        Me.Label9.Text = "Senas:"
        '
        'lblJoin
        '
        Me.lblJoin.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJoin.ForeColor = System.Drawing.Color.ForestGreen
        Me.lblJoin.Location = New System.Drawing.Point(399, 3)
        Me.lblJoin.Name = "lblJoin"
        Me.lblJoin.Size = New System.Drawing.Size(82, 21)
        Me.lblJoin.TabIndex = 100
        Me.lblJoin.Text = "00"
        '
        'lstJoinSena
        '
        Me.lstJoinSena.Location = New System.Drawing.Point(350, 26)
        Me.lstJoinSena.Name = "lstJoinSena"
        Me.lstJoinSena.Size = New System.Drawing.Size(145, 160)
        Me.lstJoinSena.TabIndex = 99
        '
        'btnOk
        '
        Me.btnOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOk.Location = New System.Drawing.Point(458, 245)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(101, 24)
        Me.btnOk.TabIndex = 104
        Me.btnOk.Text = "Aceitar Senas"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.lbl2C)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.lbl2L)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.lblQ)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.dgvCriterioMais)
        Me.GroupBox1.Location = New System.Drawing.Point(40, 245)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(379, 150)
        Me.GroupBox1.TabIndex = 105
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Estatística baseada nos Resultados da Megasena"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Green
        Me.Label4.Location = New System.Drawing.Point(164, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(112, 17)
        Me.Label4.TabIndex = 104
        Me.Label4.Text = "Quinas resultantes..:"
        '
        'lbl2C
        '
        Me.lbl2C.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl2C.ForeColor = System.Drawing.Color.ForestGreen
        Me.lbl2C.Location = New System.Drawing.Point(303, 101)
        Me.lbl2C.Name = "lbl2C"
        Me.lbl2C.Size = New System.Drawing.Size(70, 21)
        Me.lbl2C.TabIndex = 103
        Me.lbl2C.Text = "00"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Green
        Me.Label7.Location = New System.Drawing.Point(164, 106)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(132, 17)
        Me.Label7.TabIndex = 102
        Me.Label7.Text = "Dupla ocorrência de 2/C:"
        '
        'lbl2L
        '
        Me.lbl2L.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl2L.ForeColor = System.Drawing.Color.ForestGreen
        Me.lbl2L.Location = New System.Drawing.Point(303, 84)
        Me.lbl2L.Name = "lbl2L"
        Me.lbl2L.Size = New System.Drawing.Size(69, 21)
        Me.lbl2L.TabIndex = 101
        Me.lbl2L.Text = "00"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Green
        Me.Label3.Location = New System.Drawing.Point(164, 89)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(132, 17)
        Me.Label3.TabIndex = 100
        Me.Label3.Text = "Dupla ocorrência de 2/L:"
        '
        'lblQ
        '
        Me.lblQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQ.ForeColor = System.Drawing.Color.ForestGreen
        Me.lblQ.Location = New System.Drawing.Point(279, 61)
        Me.lblQ.Name = "lblQ"
        Me.lblQ.Size = New System.Drawing.Size(82, 24)
        Me.lblQ.TabIndex = 99
        Me.lblQ.Text = "00"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Green
        Me.Label6.Location = New System.Drawing.Point(165, 26)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(203, 27)
        Me.Label6.TabIndex = 98
        Me.Label6.Text = "Critérios que mais sairam nas Quinas " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "formadas pelos últimos " & _
            "500 Resultados"
        '
        'dgvCriterioMais
        '
        Me.dgvCriterioMais.AllowUserToDeleteRows = False
        Me.dgvCriterioMais.BackgroundColor = System.Drawing.Color.White
        Me.dgvCriterioMais.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvCriterioMais.Location = New System.Drawing.Point(17, 20)
        Me.dgvCriterioMais.Name = "dgvCriterioMais"
        Me.dgvCriterioMais.ReadOnly = True
        Me.dgvCriterioMais.Size = New System.Drawing.Size(121, 125)
        Me.dgvCriterioMais.TabIndex = 97
        '
        'lstQ
        '
        Me.lstQ.Location = New System.Drawing.Point(187, 224)
        Me.lstQ.Name = "lstQ"
        Me.lstQ.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lstQ.Size = New System.Drawing.Size(49, 30)
        Me.lstQ.TabIndex = 106
        Me.lstQ.Visible = False
        '
        'btnSair
        '
        Me.btnSair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSair.Image = CType(resources.GetObject("btnSair.Image"), System.Drawing.Image)
        Me.btnSair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSair.Location = New System.Drawing.Point(458, 287)
        Me.btnSair.Name = "btnSair"
        Me.btnSair.Size = New System.Drawing.Size(101, 24)
        Me.btnSair.TabIndex = 107
        Me.btnSair.Text = " Sair"
        '
        'frmQuinaFechada
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(612, 407)
        Me.Controls.Add(Me.btnSair)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.lstQ)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmQuinaFechada"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Fechamento para Quina"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.dgvCriterioMais, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblSel As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnExcluir As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents rdDuplaC As System.Windows.Forms.RadioButton
    Friend WithEvents rdDuplaL As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents lstQuinaFechada As System.Windows.Forms.ListBox
    Friend WithEvents btnGerarSena As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblJoin As System.Windows.Forms.Label
    Friend WithEvents lstJoinSena As System.Windows.Forms.ListBox
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lstQ As System.Windows.Forms.ListBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbl2C As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbl2L As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblQ As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents dgvCriterioMais As System.Windows.Forms.DataGridView
    Friend WithEvents btnSair As System.Windows.Forms.Button
End Class
