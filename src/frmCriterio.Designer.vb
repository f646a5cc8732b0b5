<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCriterio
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCriterio))
        Me.rchCst = New System.Windows.Forms.RichTextBox()
        Me.WebBrowserCst = New System.Windows.Forms.WebBrowser()
        Me.SuspendLayout()
        '
        'rchCst
        '
        Me.rchCst.Location = New System.Drawing.Point(-2, -5)
        Me.rchCst.Name = "rchCst"
        Me.rchCst.ReadOnly = True
        Me.rchCst.Size = New System.Drawing.Size(118, 92)
        Me.rchCst.TabIndex = 0
        Me.rchCst.Text = ""
        '
        'WebBrowserCst
        '
        Me.WebBrowserCst.Location = New System.Drawing.Point(12, 12)
        Me.WebBrowserCst.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowserCst.Name = "WebBrowserCst"
        Me.WebBrowserCst.Size = New System.Drawing.Size(261, 346)
        Me.WebBrowserCst.TabIndex = 1
        '
        'frmCriterio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(697, 411)
        Me.Controls.Add(Me.WebBrowserCst)
        Me.Controls.Add(Me.rchCst)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCriterio"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MegaMax  -  explicando os critérios de filtro dos jogos..."
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rchCst As System.Windows.Forms.RichTextBox
    Friend WithEvents WebBrowserCst As System.Windows.Forms.WebBrowser
End Class
