<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrint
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
    Friend WithEvents PrintPreviewMega As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents PrintPreviewDialogMega As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocumentList As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDocumentVolanteDupla As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDocumentVolanteMega As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDocumentVolanteQuina As System.Drawing.Printing.PrintDocument

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmPrint))
        Me.PrintDocumentVolanteDupla = New System.Drawing.Printing.PrintDocument
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
        Me.PrintPreviewDialogMega = New System.Windows.Forms.PrintPreviewDialog
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintDocumentList = New System.Drawing.Printing.PrintDocument
        Me.PrintDocumentVolanteMega = New System.Drawing.Printing.PrintDocument
        Me.PrintDocumentVolanteQuina = New System.Drawing.Printing.PrintDocument
        '
        'PrintDocumentVolanteDupla
        '
        Me.PrintDocumentVolanteDupla.DocumentName = "Volantes da Dupla Sena"
        '
        'PrintPreviewDialogMega
        '
        Me.PrintPreviewDialogMega.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialogMega.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialogMega.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialogMega.Enabled = True
        Me.PrintPreviewDialogMega.Icon = CType(resources.GetObject("PrintPreviewDialogMega.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialogMega.Location = New System.Drawing.Point(369, 48)
        Me.PrintPreviewDialogMega.MinimumSize = New System.Drawing.Size(375, 250)
        Me.PrintPreviewDialogMega.Name = "PrintPreviewDialogMega"
        Me.PrintPreviewDialogMega.TransparencyKey = System.Drawing.Color.Empty
        Me.PrintPreviewDialogMega.Visible = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.AllowSomePages = True
        '
        'PrintDocumentList
        '
        Me.PrintDocumentList.DocumentName = "Imprimindo Listagem"
        '
        'PrintDocumentVolanteMega
        '
        Me.PrintDocumentVolanteMega.DocumentName = "Volantes da Mega-Sena"
        '
        'PrintDocumentVolanteQuina
        '
        Me.PrintDocumentVolanteQuina.DocumentName = "Volantes da quina"
        '
        'frmPrint
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(432, 273)
        Me.Name = "frmPrint"
        Me.Text = "frmPrint"

    End Sub
End Class
