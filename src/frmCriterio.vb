''' <summary>
''' Shows a local HTML page in a browser control that loads with the form and is stretched on each
''' resize to fill the client area, leaving a 10-pixel margin.
''' </summary>
Public Class frmCriterio

    Private Sub frmCST_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Dim strPath As String
        strPath = Application.StartupPath()
        ' The page is looked up in the executable's folder, so criterios.htm must sit beside the
        ' program.
        WebBrowserCst.Navigate(strPath & "/criterios.htm")

    End Sub

    Private Sub frmCST_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
        ' Caps the form at the primary monitor's size on every resize.
        Me.MaximumSize = SystemInformation.PrimaryMonitorSize
        Dim vw2, vh2 As Integer
        Dim actFrm As Control
        Dim scrW As Double = SystemInformation.PrimaryMonitorSize.Width
        Dim scrH As Double = SystemInformation.PrimaryMonitorSize.Height
        If scrW = 800 And scrH = 600 Then
        End If
        If scrW = 1024 And scrH = 768 Then
        End If

        '-------------------------------------------------------
        actFrm = CType(sender, Form)
        vw2 = actFrm.ClientSize.Width
        vh2 = actFrm.ClientSize.Height

        'WebBrowser1
        Me.WebBrowserCst.Left = 10
        ' Subtracting 20 leaves 10 pixels on each side, so an 800-wide client area gives a
        ' 780-wide browser.
        Me.WebBrowserCst.Width = vw2 - 20
        Me.WebBrowserCst.Top = 10
        Me.WebBrowserCst.Height = vh2 - 20
    End Sub

End Class
