<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBar
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents pB As System.Windows.Forms.ProgressBar
    Friend WithEvents timerB As System.Windows.Forms.Timer
    Friend WithEvents btnB As System.Windows.Forms.Button
    Friend WithEvents lblTotalJogos As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.pB = New System.Windows.Forms.ProgressBar()
        Me.timerB = New System.Windows.Forms.Timer(Me.components)
        Me.btnB = New System.Windows.Forms.Button()
        Me.lblTotalJogos = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'pB
        '
        Me.pB.Location = New System.Drawing.Point(88, 32)
        Me.pB.MarqueeAnimationSpeed = 200
        Me.pB.Maximum = 4
        Me.pB.Name = "pB"
        Me.pB.Size = New System.Drawing.Size(105, 16)
        Me.pB.Step = 1
        Me.pB.TabIndex = 0
        '
        'timerB
        '
        Me.timerB.Enabled = True
        '
        'btnB
        '
        Me.btnB.Location = New System.Drawing.Point(88, 112)
        Me.btnB.Name = "btnB"
        Me.btnB.Size = New System.Drawing.Size(104, 23)
        Me.btnB.TabIndex = 1
        Me.btnB.Text = "Cancelar"
        '
        'lblTotalJogos
        '
        Me.lblTotalJogos.AutoSize = True
        Me.lblTotalJogos.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalJogos.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalJogos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalJogos.Location = New System.Drawing.Point(152, 64)
        Me.lblTotalJogos.Name = "lblTotalJogos"
        Me.lblTotalJogos.Size = New System.Drawing.Size(29, 22)
        Me.lblTotalJogos.TabIndex = 2
        Me.lblTotalJogos.Text = "12"
        Me.lblTotalJogos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(56, 70)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Total de jogos..."
        '
        'frmBar
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(290, 157)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblTotalJogos)
        Me.Controls.Add(Me.btnB)
        Me.Controls.Add(Me.pB)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Calculando os jogos. Aguarde, por favor."
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
