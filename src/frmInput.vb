''' <summary>
''' Preselects the first combo entry on load, then on OK parses its text as an integer into
''' quantasDezenas and closes.
''' </summary>
Public Class frmInput

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        quantasDezenas = Convert.ToInt32(Me.cmbDez.Text)
        Close()
    End Sub

    Private Sub frmInput_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.cmbDez.SelectedIndex = 0
    End Sub

End Class
