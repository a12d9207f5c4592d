Partial Class frmIoT
    Inherits System.Windows.Forms.Form

End Class
