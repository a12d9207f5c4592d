''' <summary>
''' Shows an online help page beside the main window: on load it docks to the main form's right edge
''' at the same top and height, then loads the page named by PaginaIstruzioni, in Italian when
''' NumeroLinguaggio is 0 and in English otherwise. The button closes it.
''' </summary>
Public Class frmIstruzioni

    Private Sub frmIstruzioni_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = VersioneCompleta + " - Help"
        btnIstruzioniChiudi.Text = EticProconTot(10)

        Me.Top = My.Forms.frmMain.Top
        Me.Left = My.Forms.frmMain.Left + My.Forms.frmMain.Width
        Me.Height = My.Forms.frmMain.Height
        Me.Width = 307

        WebBrowser1.ScriptErrorsSuppressed = True
        WebBrowser1.ObjectForScripting = True

        WebBrowser1.ScriptErrorsSuppressed = True
        Dim Lingua As String
        Lingua = "en"
        If NumeroLinguaggio = 0 Then Lingua = "it"

        Dim Path As String
        Path = "http://www.lighting-help.example/istruzioni/index.php?Lingua=" + Lingua + "&Pagina=" + PaginaIstruzioni
        WebBrowser1.Navigate(Path)

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles btnIstruzioniChiudi.Click
        Me.Close()
    End Sub

End Class
