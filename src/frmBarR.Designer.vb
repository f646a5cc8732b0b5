<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBarR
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
    Friend WithEvents pBarR As System.Windows.Forms.ProgressBar
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblQuina As System.Windows.Forms.Label
    Friend WithEvents lblQuadra As System.Windows.Forms.Label
    Friend WithEvents lblSena As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.pBarR = New System.Windows.Forms.ProgressBar
        Me.btnCancelar = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblQuina = New System.Windows.Forms.Label
        Me.lblQuadra = New System.Windows.Forms.Label
        Me.lblSena = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'pBarR
        '
        Me.pBarR.Location = New System.Drawing.Point(48, 88)
        Me.pBarR.Name = "pBarR"
        Me.pBarR.Size = New System.Drawing.Size(280, 16)
        Me.pBarR.TabIndex = 0
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(224, 184)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(104, 24)
        Me.btnCancelar.TabIndex = 1
        Me.btnCancelar.Text = "Cancelar"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(48, 128)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Quina..."
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(48, 192)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Terno"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(48, 160)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Quadra.."
        '
        'lblQuina
        '
        Me.lblQuina.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuina.Location = New System.Drawing.Point(104, 160)
        Me.lblQuina.Name = "lblQuina"
        Me.lblQuina.Size = New System.Drawing.Size(72, 16)
        Me.lblQuina.TabIndex = 7
        Me.lblQuina.Text = "lblQuina"
        '
        'lblQuadra
        '
        Me.lblQuadra.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuadra.Location = New System.Drawing.Point(104, 192)
        Me.lblQuadra.Name = "lblQuadra"
        Me.lblQuadra.Size = New System.Drawing.Size(72, 16)
        Me.lblQuadra.TabIndex = 6
        Me.lblQuadra.Text = "lblQuadra"
        '
        'lblSena
        '
        Me.lblSena.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSena.Location = New System.Drawing.Point(104, 128)
        Me.lblSena.Name = "lblSena"
        Me.lblSena.Size = New System.Drawing.Size(72, 16)
        Me.lblSena.TabIndex = 5
        Me.lblSena.Text = "lblSena"
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Location = New System.Drawing.Point(24, 16)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(368, 48)
        Me.TextBox1.TabIndex = 8
        Me.TextBox1.Text = "Seus jogos estão sendo comparados, um a um,  com  os resultados dos sorteios disp" & _
            "oníveis no arquivo  QuinaResultado.txt." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Para interromper clique em Cancelar."
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'frmBarR
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(394, 231)
        Me.ControlBox = False
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.lblQuina)
        Me.Controls.Add(Me.lblQuadra)
        Me.Controls.Add(Me.lblSena)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.pBarR)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBarR"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Comparando resultados... Aguarde, por favor."
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
