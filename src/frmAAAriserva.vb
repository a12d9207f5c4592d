''' <summary>
''' Form whose Load event handler is empty, so loading runs no extra setup.
''' </summary>
Public Class frmAAAriserva
    Private Sub frmAAAriserva_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
