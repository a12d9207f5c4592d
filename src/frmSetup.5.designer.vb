Partial Class frmSetup
    Inherits System.Windows.Forms.Form

    Private WithEvents lnsRegDnRi_2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lnsCarico_1 As Microsoft.VisualBasic.PowerPacks.LineShape
End Class
