''' <summary>
''' Centres itself on load and forces TextBox1 to paint its fixed text straight away.
''' </summary>
Public Class frmAttendere
    Private Sub frmAttendere_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.CenterToScreen()

        TextBox1.Visible = True
        TextBox1.Text = "ciao"
        TextBox1.Refresh()

    End Sub
End Class
