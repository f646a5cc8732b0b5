Partial Class frmMega
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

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

    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnLimparNum As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents rdDuasDuas As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents rdUmaDuas As System.Windows.Forms.RadioButton
    Friend WithEvents rdDuasUma As System.Windows.Forms.RadioButton
    Friend WithEvents rdUmaUma As System.Windows.Forms.RadioButton
    Friend WithEvents rdTodas As System.Windows.Forms.RadioButton
    Friend WithEvents pnlN As System.Windows.Forms.Panel
    Friend WithEvents txtModelo As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents rdQuina As System.Windows.Forms.RadioButton
    Friend WithEvents rdSena As System.Windows.Forms.RadioButton
    Friend WithEvents btnCalcular As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents picDuplaAlt As System.Windows.Forms.PictureBox
    Friend WithEvents rtfResultado As System.Windows.Forms.RichTextBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents lblQuina As System.Windows.Forms.Label
    Friend WithEvents lblSena As System.Windows.Forms.Label
    Friend WithEvents lblQuadra As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents pnlS As System.Windows.Forms.Panel
    Friend WithEvents pnlSS As System.Windows.Forms.Panel
    Friend WithEvents btnCompararUmJogo As System.Windows.Forms.Button
    Friend WithEvents txtS As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnListarAcerto As System.Windows.Forms.Button
    Friend WithEvents rdASena As System.Windows.Forms.RadioButton
    Friend WithEvents rdAquina As System.Windows.Forms.RadioButton
    Friend WithEvents rdAquadra As System.Windows.Forms.RadioButton
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblNum As System.Windows.Forms.Label
    Public Shared lstS As System.Windows.Forms.ListBox
    Public Shared lblT As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents btnPrintList As System.Windows.Forms.Button
    Friend WithEvents btnCompara As System.Windows.Forms.Button
    Friend WithEvents btnPrintVolante As System.Windows.Forms.Button
    Friend WithEvents lstJogosCalculados As System.Windows.Forms.ListBox
    Friend WithEvents lblRes As System.Windows.Forms.Label
    Friend WithEvents lblRe As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btnFechar As System.Windows.Forms.Button
    Friend WithEvents txtAcerto As System.Windows.Forms.TextBox
    Friend WithEvents btnSalvar As System.Windows.Forms.Button
    Friend WithEvents dvwAcerto As System.Windows.Forms.DataGridView
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents dgvResultado As System.Windows.Forms.DataGridView
    Friend WithEvents Sorteio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Data As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Dezenas As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnAjuda As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
End Class
