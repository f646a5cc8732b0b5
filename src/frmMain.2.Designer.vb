Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents mnuEntrarSerial As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuSerialAtual As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSuporte As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuSobre As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblRes As System.Windows.Forms.Label
    Friend WithEvents lblRe As System.Windows.Forms.Label
    Friend WithEvents AjudaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
