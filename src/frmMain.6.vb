' Handles the main form's menu actions. Opening a saved game file loads its two-digit numbers into
' the shared list that PreencherDezenasFromPrognostico consumes. Bet values are read from a text
' file beside the executable. The about, license and serial dialogs are shown from here. An
' incremented counter is saved as hex text in the user's application data folder. The open handler
' clears arrNumFromPrognostico first because it only appends to that list.
Imports System.Text
Imports System.IO

Partial Public Class frmMain
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Keeps reopening the dialog until the user cancels or picks an existing file, then reads only
	''' that file's first line.
	''' </summary>
	Private Sub mnuAbrirJogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbrirJogo.Click
		arrNumFromPrognostico.Clear()
		Dim strPathMeusJogos As String = Application.StartupPath
		strPathMeusJogos += "\Meus Jogos"

		Dim a As Integer
		Dim fileloaded As Boolean = False
		Dim flagAbrir As Boolean = False
		Dim strtipoarquivo As String = String.Empty
		Dim strLeitura As String
		Dim strValoresPrognostico As String
		Dim arquivoCarregado As String = String.Empty

		Dim pular As Boolean = False


		While pular = False
			Dim FileDialog1 As New OpenFileDialog

			FileDialog1.Filter = "Arquivos de jogos da mega-sena(*.mse)|*.mse"
			FileDialog1.Title = "Carregar jogo da mega-sena..."
			FileDialog1.InitialDirectory = strPathMeusJogos

			FileDialog1.CheckFileExists = False
			If FileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
				If FileDialog1.FileName.Length > 0 Then

					arquivoCarregado = FileDialog1.FileName

					' A name that does not exist, or an empty name, reopens the dialog, while any
					' existing file ends the loop whatever its extension.
					If System.IO.File.Exists(arquivoCarregado) = False Then
						MsgBox("Arquivo não existe!!!", MsgBoxStyle.Critical, "Arquivo inválido...")
						pular = False
					Else
						strtipoarquivo = FileDialog1.FileName.Substring(FileDialog1.FileName.Length - 3)
						If strtipoarquivo = "mse" Then
							pular = True
						Else
							pular = True
						End If
					End If
				Else
					pular = False
				End If
			Else
				pular = True
				' Cancelling leaves the list empty, since it was already cleared at the start.
				Exit Sub
			End If
		End While

		Dim fs As StreamReader

		Try
			' Encoding.Default reads with the system ANSI code page, and False turns off
			' byte-order-mark detection.
			fs = New StreamReader(arquivoCarregado, Encoding.Default, False)
		Catch ex As Exception
			MsgBox("Arquivo não localizado!", MsgBoxStyle.Information, "Erro...")
			Exit Sub
		End Try

		strLeitura = fs.ReadLine
		fs.Close()

		' An empty file makes ReadLine return Nothing, so nothing is loaded and the dezenas are
		' not refilled.
		If strLeitura Is Nothing OrElse strLeitura.Length < 8 Then
			Exit Sub
		End If

		' The first 8 characters of the first line are skipped. The rest is split into
		' two-character numbers, so "xxxxxxxx051223" gives "05", "12", "23". A line shorter than
		' 8 characters is ignored, and a trailing single character is dropped.
		strValoresPrognostico = strLeitura.Substring(8, strLeitura.Length - 8)

		For a = 0 To strValoresPrognostico.Length - 2 Step 2
			Dim tempNum As String = strValoresPrognostico.Substring(a, 2)
			arrNumFromPrognostico.Add(tempNum)
		Next

		PreencherDezenasFromPrognostico()

	End Sub

	''' <summary>
	''' Reads the first line of valoresQuina.txt and splits it on "-". The result stays in
	''' arrValores only when it has exactly 10 parts. Otherwise, or on a read error, every element
	''' is set to Nothing and the array keeps its length. A missing file leaves arrValores as it
	''' was.
	''' </summary>
	Private Sub LerValoresDasApostas()

		Dim strPathMeusJogos As String = Application.StartupPath
		strPathMeusJogos += "\valoresQuina.txt"

		Dim fileinfo1 As New System.IO.FileInfo(strPathMeusJogos)

		If fileinfo1.Exists Then
			If fileinfo1.Exists Then

				Try

					Dim fs As New StreamReader(strPathMeusJogos, Encoding.Default, False)
					Dim strleitura As String

					Try

						strleitura = fs.ReadLine

						arrValores = Split(strleitura, "-")

						Dim sizeofarray As Integer = arrValores.Length

						If sizeofarray = 10 Then

						Else
							Array.Clear(arrValores, 0, arrValores.Length)
						End If


					Catch ex As Exception
						Array.Clear(arrValores, 0, arrValores.Length)
					Finally
						fs.Close()
					End Try
				Catch ex As Exception
					Array.Clear(arrValores, 0, arrValores.Length)
				End Try
			End If
		End If

		Dim a As Integer
		Dim valor As String

		For a = 0 To arrValores.Count - 1
			valor = arrValores(a)
		Next

	End Sub

	Private Sub mnuSobre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSobre.Click
		frmSobre.ShowDialog()
	End Sub

	Private Sub mnuLicenca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLicenca.Click
		frmLicenca.ShowDialog()
	End Sub

	Private Sub mnuObterSerial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuObterSerial.Click
		frmObterSerial.ShowDialog()
	End Sub

	Private Sub mnuSerialAtual_Click(sender As System.Object, e As System.EventArgs) Handles mnuSerialAtual.Click
		frmSerialAtual.ShowDialog()
	End Sub

	''' <summary>
	''' Overwrites quthor.dll in the application data folder (FileMode.Create truncates it) with two
	''' lines. The first is strNumeroInstalacaoQuthor and the second is the incremented
	''' strCliqueCalcularJogos, each character written as the hex of its character code, so "12"
	''' becomes "3132".
	''' </summary>
	Private Sub AddClique_quthorDll()
		Dim strPathMeusJogos As String = Path.GetFullPath(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData))

		strPathMeusJogos += "\quthor.dll"

		Dim fs As New FileStream(strPathMeusJogos, FileMode.Create, FileAccess.Write)
		Dim sw As New StreamWriter(fs)

		Dim i, totaldirecoes As Integer

		Dim strvalor As String = String.Empty

		For i = 1 To Len(strNumeroInstalacaoQuthor)
			strvalor += Hex(Asc(Mid(strNumeroInstalacaoQuthor, i, 1)))
		Next

		' strCliqueCalcularJogos must hold a whole number, otherwise Convert.ToInt32 throws here,
		' before the Try below.
		Dim numeroinstalacao As Integer = Convert.ToInt32(strCliqueCalcularJogos)

		numeroinstalacao = numeroinstalacao + 1

		strCliqueCalcularJogos = Convert.ToString(numeroinstalacao)

		Dim strvalor01 As String = String.Empty

		totaldirecoes = Len(strCliqueCalcularJogos)

		For i = 1 To totaldirecoes
			strvalor01 += Hex(Asc(Mid(strCliqueCalcularJogos, i, 1)))
		Next

		Try

			sw.WriteLine(strvalor)
			sw.WriteLine(strvalor01)
			sw.Close()

		Catch ex As Exception
			' If writing fails, the installation number falls back to the standard value and the
			' counter is set one above cliquespermitidos.
			strNumeroInstalacaoQuthor = strNumInstalacaoStandard
			strCliqueCalcularJogos = Convert.ToString(cliquespermitidos + 1)
		Finally

			' Closing again in Finally also releases the file when WriteLine threw before the
			' first Close.
			sw.Close()
		End Try

	End Sub

	Private Sub mnuEntrarSerial_Click(sender As System.Object, e As System.EventArgs) Handles mnuEntrarSerial.Click
		frmEntrarSerial.ShowDialog()
	End Sub
End Class
