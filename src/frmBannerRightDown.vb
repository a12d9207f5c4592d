''' <summary>
''' Form that positions itself near the bottom-right of the primary screen on load, and clears
''' lblBanner_VISIBILE before closing when cmdEsci is clicked.
''' </summary>
Public Class frmBannerRightDown
    Private Sub frmBannerRightDown_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'Porta la finestra in basso a destra
        Me.Top = (Screen.PrimaryScreen.Bounds.Height - Me.Height - 50)
        ' The 50 and 15 pixel offsets are measured from the full primary screen bounds, not its
        ' working area.
        Me.Left = (Screen.PrimaryScreen.Bounds.Width - Me.Width - 15)
    End Sub

    ''' <summary>
    ''' Prints every installed font family name to debug output.
    ''' </summary>
    Private Sub ViewFonts()
        Dim fontsCollection As New Text.InstalledFontCollection
        Dim fontFamilies() As FontFamily = fontsCollection.Families
        For Each f As FontFamily In fontFamilies
            Debug.Print(f.Name)
            If f.Name = "Raleway Light" Then
            End If
        Next
    End Sub
    Private Sub cmdEsci_Click(sender As Object, e As EventArgs) Handles cmdEsci.Click
        lblBanner_VISIBILE = False
        Me.Close()
    End Sub
End Class
