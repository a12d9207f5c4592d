Partial Class frmEGO
    Inherits System.Windows.Forms.Form

End Class
