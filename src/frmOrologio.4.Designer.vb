Partial Class frmOrologio
    Inherits System.Windows.Forms.Form

End Class
