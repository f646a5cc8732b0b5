''' <summary>
''' Help window with a shared text box that shows the rights text or the how-it-works text, a
''' contact panel, a help-file button and a serial field. Each view button sets the visibility of
''' pnlContato, lblFunciona and txtA so that only one view shows. The two texts are copied into txtA
''' from the txtDir and txtF boxes. The serial button saves the trimmed entry to a file next to the
''' executable.
''' </summary>
Public Class frmAjuda

    Private Sub frmAjuda_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.txtA.SelectionStart = 0
        ' The condition is a constant True, so serial entry is always hidden and disabled on load.
        If True Then
            btnSerial.Visible = False
            txtSerial.Enabled = False
        End If
    End Sub

    Private Sub btnDireito_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDireito.Click
        Me.pnlContato.Visible = False
        Me.lblFunciona.Visible = False
        Me.txtA.Visible = True
        Me.txtA.Text = Me.txtDir.Text
    End Sub

    Private Sub btnAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAjuda.Click
        ' Opens megamax.chm by relative path, with txtA as the parent control.
        Help.ShowHelp(txtA, "megamax.chm")
    End Sub

    Private Sub btnFunciona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFunciona.Click
        Me.pnlContato.Visible = False
        Me.lblFunciona.Visible = True
        Me.txtA.Visible = True
        Me.txtA.Text = Me.txtF.Text
    End Sub

    Private Sub btnContato_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContato.Click
        Me.pnlContato.Visible = True
        Me.lblFunciona.Visible = False
        Me.txtA.Visible = False
    End Sub

    Private Sub btnSerial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSerial.Click
        Dim NumSerial As String
        NumSerial = Trim(txtSerial.Text)
        ' Empty or whitespace-only input returns before any file is created.
        If NumSerial = vbNullString Then
            Exit Sub
        End If
        Dim Caminho As String = Application.StartupPath
        Dim dll As String = Caminho & "\author.dll"
        ' FileMode.Create overwrites any existing author.dll in the startup folder.
        Dim arq As New System.IO.FileStream(dll, IO.FileMode.Create, IO.FileAccess.Write) '-- cria o arquivo.
        Dim arqesc As New System.IO.StreamWriter(arq) '-- cria o StreamWriter

        Try
            arqesc.WriteLine(NumSerial) '-- escreve no arquivo.
            arqesc.Close() '-- fecha o arquivo.        
        Catch ex As Exception
        Finally
            arqesc.Close() '-- fecha o arquivo.  
        End Try
    End Sub

    Private Sub btnSair_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSair.Click
        Me.Close()
    End Sub

End Class
