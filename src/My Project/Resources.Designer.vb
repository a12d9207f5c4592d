Option Strict On
Option Explicit On

Namespace My.Resources

    ' Accesso tipizzato alle risorse del programma (My Project\Resources.resx).
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("mivobex.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        ' Sfondo azzurro chiaro dei grafici dinamici (frmGraDin).
        Friend ReadOnly Property LighBluebackground() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LighBluebackground"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
