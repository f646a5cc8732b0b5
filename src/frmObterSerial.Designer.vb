<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmObterSerial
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
        Me.lblComo = New System.Windows.Forms.Label()
        Me.txtInstalacao = New System.Windows.Forms.TextBox()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblComo
        '
        Me.lblComo.Location = New System.Drawing.Point(12, 12)
        Me.lblComo.Name = "lblComo"
        Me.lblComo.Size = New System.Drawing.Size(360, 48)
        Me.lblComo.TabIndex = 0
        Me.lblComo.Text = "Para obter o Serial, copie o número da instalação abaixo e envie-o ao desenvolvedor (desenvolvedor@example.com)."
        '
        'txtInstalacao
        '
        Me.txtInstalacao.Location = New System.Drawing.Point(12, 64)
        Me.txtInstalacao.Name = "txtInstalacao"
        Me.txtInstalacao.ReadOnly = True
        Me.txtInstalacao.Size = New System.Drawing.Size(360, 20)
        Me.txtInstalacao.TabIndex = 1
        '
        'btnOk
        '
        Me.btnOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOk.Location = New System.Drawing.Point(150, 96)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(80, 24)
        Me.btnOk.TabIndex = 2
        Me.btnOk.Text = "OK"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'frmObterSerial
        '
        Me.AcceptButton = Me.btnOk
        Me.ClientSize = New System.Drawing.Size(384, 132)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.txtInstalacao)
        Me.Controls.Add(Me.lblComo)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmObterSerial"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Obter Serial"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblComo As System.Windows.Forms.Label
    Friend WithEvents txtInstalacao As System.Windows.Forms.TextBox
    Friend WithEvents btnOk As System.Windows.Forms.Button
End Class
