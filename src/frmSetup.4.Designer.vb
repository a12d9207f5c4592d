Partial Class frmSetup
    Inherits System.Windows.Forms.Form

    Private WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Private WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents ShapeContainer2 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Private WithEvents rcsColoreWeb0 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Private WithEvents rcsColoreWeb1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Private WithEvents rcsColoreWeb2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Private WithEvents rcsColoreWeb3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
End Class
