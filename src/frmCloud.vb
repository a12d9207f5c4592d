''' <summary>
''' Log window: loading shows "begin", and the buttons close the form, copy the box's current
''' selection, or empty the box together with CloudLog and Risposta_5535.
''' </summary>
Public Class frmCloud

    Private Sub frmCloud_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rctCloudLog.Text = "begin"
    End Sub

    Private Sub cmdEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEsci.Click
        Me.Close()
    End Sub

    Private Sub cmdCtrlC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCtrlC.Click
        rctCloudLog.Copy()
    End Sub

    Private Sub cmdErase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdErase.Click
        rctCloudLog.Text = String.Empty
        CloudLog = String.Empty

        Risposta_5535 = String.Empty

    End Sub
End Class
