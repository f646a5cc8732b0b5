<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAjuda
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAjuda))
        Me.txtA = New System.Windows.Forms.TextBox()
        Me.btnContato = New System.Windows.Forms.Button()
        Me.btnDireito = New System.Windows.Forms.Button()
        Me.btnAjuda = New System.Windows.Forms.Button()
        Me.txtDir = New System.Windows.Forms.TextBox()
        Me.btnFunciona = New System.Windows.Forms.Button()
        Me.lblFunciona = New System.Windows.Forms.Label()
        Me.txtF = New System.Windows.Forms.TextBox()
        Me.pnlContato = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.btnSerial = New System.Windows.Forms.Button()
        Me.txtSerial = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.btnSair = New System.Windows.Forms.Button()
        Me.pnlContato.SuspendLayout
        Me.SuspendLayout
        '
        'txtA
        '
        Me.txtA.Location = New System.Drawing.Point(169, 29)
        Me.txtA.Multiline = true
        Me.txtA.Name = "txtA"
        Me.txtA.ReadOnly = true
        Me.txtA.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtA.Size = New System.Drawing.Size(387, 285)
        Me.txtA.TabIndex = 0
        Me.txtA.Text = resources.GetString("txtA.Text")
        '
        'btnContato
        '
        Me.btnContato.BackColor = System.Drawing.Color.Navy
        Me.btnContato.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnContato.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnContato.ForeColor = System.Drawing.Color.White
        Me.btnContato.Image = CType(resources.GetObject("btnContato.Image"),System.Drawing.Image)
        Me.btnContato.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnContato.Location = New System.Drawing.Point(24, 76)
        Me.btnContato.Name = "btnContato"
        Me.btnContato.Size = New System.Drawing.Size(113, 42)
        Me.btnContato.TabIndex = 1
        Me.btnContato.Text = "     Contato"
        Me.btnContato.UseVisualStyleBackColor = false
        '
        'btnDireito
        '
        Me.btnDireito.BackColor = System.Drawing.Color.Navy
        Me.btnDireito.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnDireito.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDireito.ForeColor = System.Drawing.Color.White
        Me.btnDireito.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDireito.Location = New System.Drawing.Point(24, 132)
        Me.btnDireito.Name = "btnDireito"
        Me.btnDireito.Size = New System.Drawing.Size(113, 42)
        Me.btnDireito.TabIndex = 2
        Me.btnDireito.Text = "Direito de Uso"
        Me.btnDireito.UseVisualStyleBackColor = false
        '
        'btnAjuda
        '
        Me.btnAjuda.BackColor = System.Drawing.Color.Navy
        Me.btnAjuda.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnAjuda.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAjuda.ForeColor = System.Drawing.Color.White
        Me.btnAjuda.Image = CType(resources.GetObject("btnAjuda.Image"),System.Drawing.Image)
        Me.btnAjuda.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAjuda.Location = New System.Drawing.Point(24, 21)
        Me.btnAjuda.Name = "btnAjuda"
        Me.btnAjuda.Size = New System.Drawing.Size(113, 42)
        Me.btnAjuda.TabIndex = 3
        Me.btnAjuda.Text = "     Ajuda"
        Me.btnAjuda.UseVisualStyleBackColor = false
        '
        'txtDir
        '
        Me.txtDir.BackColor = System.Drawing.Color.White
        Me.txtDir.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDir.Location = New System.Drawing.Point(45, 281)
        Me.txtDir.Multiline = true
        Me.txtDir.Name = "txtDir"
        Me.txtDir.ReadOnly = true
        Me.txtDir.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDir.Size = New System.Drawing.Size(118, 48)
        Me.txtDir.TabIndex = 10
        Me.txtDir.Text = resources.GetString("txtDir.Text")
        Me.txtDir.Visible = false
        '
        'btnFunciona
        '
        Me.btnFunciona.BackColor = System.Drawing.Color.Navy
        Me.btnFunciona.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnFunciona.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFunciona.ForeColor = System.Drawing.Color.White
        Me.btnFunciona.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFunciona.Location = New System.Drawing.Point(24, 190)
        Me.btnFunciona.Name = "btnFunciona"
        Me.btnFunciona.Size = New System.Drawing.Size(113, 42)
        Me.btnFunciona.TabIndex = 11
        Me.btnFunciona.Text = "Como funciona"
        Me.btnFunciona.UseVisualStyleBackColor = false
        '
        'lblFunciona
        '
        Me.lblFunciona.BackColor = System.Drawing.Color.Navy
        Me.lblFunciona.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFunciona.ForeColor = System.Drawing.Color.White
        Me.lblFunciona.Location = New System.Drawing.Point(169, 12)
        Me.lblFunciona.Name = "lblFunciona"
        Me.lblFunciona.Size = New System.Drawing.Size(387, 16)
        Me.lblFunciona.TabIndex = 13
        Me.lblFunciona.Text = "Como o programa funciona..."
        '
        'txtF
        '
        Me.txtF.BackColor = System.Drawing.Color.White
        Me.txtF.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtF.Location = New System.Drawing.Point(184, 277)
        Me.txtF.Multiline = true
        Me.txtF.Name = "txtF"
        Me.txtF.ReadOnly = true
        Me.txtF.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtF.Size = New System.Drawing.Size(87, 52)
        Me.txtF.TabIndex = 12
        Me.txtF.TabStop = false
        Me.txtF.Text = resources.GetString("txtF.Text")
        Me.txtF.Visible = false
        '
        'pnlContato
        '
        Me.pnlContato.BackColor = System.Drawing.Color.White
        Me.pnlContato.Controls.Add(Me.Label1)
        Me.pnlContato.Controls.Add(Me.TextBox1)
        Me.pnlContato.Controls.Add(Me.btnSerial)
        Me.pnlContato.Controls.Add(Me.txtSerial)
        Me.pnlContato.Controls.Add(Me.TextBox4)
        Me.pnlContato.Controls.Add(Me.Label6)
        Me.pnlContato.Controls.Add(Me.TextBox2)
        Me.pnlContato.Location = New System.Drawing.Point(168, 15)
        Me.pnlContato.Name = "pnlContato"
        Me.pnlContato.Size = New System.Drawing.Size(387, 300)
        Me.pnlContato.TabIndex = 16
        Me.pnlContato.Visible = false
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label1.Location = New System.Drawing.Point(4, 185)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(375, 1)
        Me.Label1.TabIndex = 24
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.Navy
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.White
        Me.TextBox1.Location = New System.Drawing.Point(0, -1)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = true
        Me.TextBox1.Size = New System.Drawing.Size(387, 22)
        Me.TextBox1.TabIndex = 23
        Me.TextBox1.Text = "Formas de contato..."
        '
        'btnSerial
        '
        Me.btnSerial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSerial.Location = New System.Drawing.Point(204, 245)
        Me.btnSerial.Name = "btnSerial"
        Me.btnSerial.Size = New System.Drawing.Size(70, 24)
        Me.btnSerial.TabIndex = 22
        Me.btnSerial.Text = "OK"
        Me.btnSerial.UseVisualStyleBackColor = true
        '
        'txtSerial
        '
        Me.txtSerial.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSerial.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSerial.Location = New System.Drawing.Point(173, 207)
        Me.txtSerial.MaxLength = 12
        Me.txtSerial.Name = "txtSerial"
        Me.txtSerial.Size = New System.Drawing.Size(130, 22)
        Me.txtSerial.TabIndex = 21
        Me.txtSerial.Text = "12A456B89AAB"
        Me.txtSerial.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.White
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.ForeColor = System.Drawing.Color.Navy
        Me.TextBox4.Location = New System.Drawing.Point(13, 209)
        Me.TextBox4.Multiline = true
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = true
        Me.TextBox4.Size = New System.Drawing.Size(142, 25)
        Me.TextBox4.TabIndex = 20
        Me.TextBox4.Text = "Serial do software:"
        '
        'Label6
        '
        Me.Label6.AutoSize = true
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Navy
        Me.Label6.Location = New System.Drawing.Point(89, 115)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(159, 16)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "desenvolvedor@example.com"
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.White
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ForeColor = System.Drawing.Color.Navy
        Me.TextBox2.Location = New System.Drawing.Point(11, 42)
        Me.TextBox2.Multiline = true
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = true
        Me.TextBox2.Size = New System.Drawing.Size(369, 57)
        Me.TextBox2.TabIndex = 16
        Me.TextBox2.Text = "Contato  com o desenvolvedor para obter o serial e  suporte para qualquer esclareci"& _ 
    "mento."&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)
        '
        'btnSair
        '
        Me.btnSair.BackColor = System.Drawing.Color.Navy
        Me.btnSair.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnSair.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSair.ForeColor = System.Drawing.Color.White
        Me.btnSair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSair.Location = New System.Drawing.Point(24, 260)
        Me.btnSair.Name = "btnSair"
        Me.btnSair.Size = New System.Drawing.Size(113, 42)
        Me.btnSair.TabIndex = 17
        Me.btnSair.Text = "Sair"
        Me.btnSair.UseVisualStyleBackColor = false
        '
        'frmAjuda
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(583, 341)
        Me.Controls.Add(Me.btnSair)
        Me.Controls.Add(Me.pnlContato)
        Me.Controls.Add(Me.lblFunciona)
        Me.Controls.Add(Me.txtF)
        Me.Controls.Add(Me.btnFunciona)
        Me.Controls.Add(Me.txtDir)
        Me.Controls.Add(Me.btnAjuda)
        Me.Controls.Add(Me.btnDireito)
        Me.Controls.Add(Me.btnContato)
        Me.Controls.Add(Me.txtA)
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.MaximizeBox = false
        Me.MinimizeBox = false
        Me.Name = "frmAjuda"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ajuda, contato, direitos... "
        Me.pnlContato.ResumeLayout(false)
        Me.pnlContato.PerformLayout
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub

    Friend WithEvents txtA As System.Windows.Forms.TextBox
    Friend WithEvents btnContato As System.Windows.Forms.Button
    Friend WithEvents btnDireito As System.Windows.Forms.Button
    Friend WithEvents btnAjuda As System.Windows.Forms.Button
    Friend WithEvents txtDir As System.Windows.Forms.TextBox
    Friend WithEvents btnFunciona As System.Windows.Forms.Button
    Friend WithEvents lblFunciona As System.Windows.Forms.Label
    Friend WithEvents txtF As System.Windows.Forms.TextBox
    Friend WithEvents pnlContato As System.Windows.Forms.Panel
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnSerial As System.Windows.Forms.Button
    Friend WithEvents txtSerial As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnSair As System.Windows.Forms.Button
End Class
