<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBarJoin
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblTotalJogos = New System.Windows.Forms.Label()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.pB = New System.Windows.Forms.ProgressBar()
        Me.timerB = New System.Windows.Forms.Timer(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblDo = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblFor1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblFor2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblCJ = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(79, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 16)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Total de jogos..."
        '
        'lblTotalJogos
        '
        Me.lblTotalJogos.AutoSize = True
        Me.lblTotalJogos.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalJogos.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalJogos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalJogos.Location = New System.Drawing.Point(173, 50)
        Me.lblTotalJogos.Name = "lblTotalJogos"
        Me.lblTotalJogos.Size = New System.Drawing.Size(29, 22)
        Me.lblTotalJogos.TabIndex = 6
        Me.lblTotalJogos.Text = "12"
        Me.lblTotalJogos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(98, 212)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(104, 23)
        Me.btnCancelar.TabIndex = 5
        Me.btnCancelar.Text = "Cancelar"
        '
        'pB
        '
        Me.pB.Location = New System.Drawing.Point(98, 31)
        Me.pB.Maximum = 10
        Me.pB.Name = "pB"
        Me.pB.Size = New System.Drawing.Size(105, 16)
        Me.pB.Step = 1
        Me.pB.TabIndex = 4
        '
        'timerB
        '
        Me.timerB.Enabled = True
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(25, 76)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 16)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "dowhile..."
        '
        'lblDo
        '
        Me.lblDo.AutoSize = True
        Me.lblDo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDo.Location = New System.Drawing.Point(119, 76)
        Me.lblDo.Name = "lblDo"
        Me.lblDo.Size = New System.Drawing.Size(29, 22)
        Me.lblDo.TabIndex = 8
        Me.lblDo.Text = "12"
        Me.lblDo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(25, 104)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 16)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "For1..."
        '
        'lblFor1
        '
        Me.lblFor1.AutoSize = True
        Me.lblFor1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblFor1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFor1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFor1.Location = New System.Drawing.Point(119, 104)
        Me.lblFor1.Name = "lblFor1"
        Me.lblFor1.Size = New System.Drawing.Size(29, 22)
        Me.lblFor1.TabIndex = 10
        Me.lblFor1.Text = "12"
        Me.lblFor1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(25, 132)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 16)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "For2..."
        '
        'lblFor2
        '
        Me.lblFor2.AutoSize = True
        Me.lblFor2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblFor2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFor2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFor2.Location = New System.Drawing.Point(119, 132)
        Me.lblFor2.Name = "lblFor2"
        Me.lblFor2.Size = New System.Drawing.Size(29, 22)
        Me.lblFor2.TabIndex = 12
        Me.lblFor2.Text = "12"
        Me.lblFor2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(25, 163)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 16)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Total de senas..."
        '
        'lblCJ
        '
        Me.lblCJ.AutoSize = True
        Me.lblCJ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCJ.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCJ.Location = New System.Drawing.Point(119, 158)
        Me.lblCJ.Name = "lblCJ"
        Me.lblCJ.Size = New System.Drawing.Size(29, 22)
        Me.lblCJ.TabIndex = 14
        Me.lblCJ.Text = "12"
        Me.lblCJ.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmBarJoin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 266)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblCJ)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lblFor2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblFor1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblDo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblTotalJogos)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.pB)
        Me.Name = "frmBarJoin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmBarJoin"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblTotalJogos As System.Windows.Forms.Label
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents pB As System.Windows.Forms.ProgressBar
    Friend WithEvents timerB As System.Windows.Forms.Timer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblDo As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblFor1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblFor2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblCJ As System.Windows.Forms.Label
End Class
