Partial Class frmIoT
    Inherits System.Windows.Forms.Form

    Public WithEvents TimerIOT_Grafica As System.Windows.Forms.Timer
End Class
