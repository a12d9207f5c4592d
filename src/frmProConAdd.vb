''' <summary>
''' Titles and centers itself on load; its return button restores the setup form's full opacity and
''' input, clears Provenienza, then closes itself.
''' </summary>
Public Class frmProConAdd

    Private Sub frmProConAdd_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Text = VersioneCompleta & " - " & EticSetup(57)

        Me.CenterToScreen()


    End Sub

    Private Sub cmdTornaSetupDaParametriVolt_Click(sender As Object, e As EventArgs) Handles cmdTornaSetupDaParametriVolt.Click
        frmSetup.Opacity = 1
        frmSetup.Enabled = True
        Provenienza = ""
        Me.Close()
    End Sub
End Class
