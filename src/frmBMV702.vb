' Declares the designer-made half of a Windows Forms window: the controls it shows (picture boxes,
' labels, a panel, an oval shape and a timer) and a few private fields for a command string, an
' eight-byte frame, timing values and two flags. None of these fields is assigned here, so each
' holds its type's default until set.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmBMV702
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with a Handles clause receive this control's events. Assigning a
    ''' different instance to the field moves those handlers to the new control, and Friend makes
    ''' the field reachable anywhere in the same assembly.
    ''' </summary>
    Friend WithEvents pctB2_H9 As System.Windows.Forms.PictureBox
    Friend WithEvents pcbSocVerde As System.Windows.Forms.PictureBox
    Friend WithEvents pcbSocGiallo As System.Windows.Forms.PictureBox
    Friend WithEvents lblB2_H9_Text_bis As System.Windows.Forms.Label
    Friend WithEvents lblB1_CE_bis As System.Windows.Forms.Label
    Friend WithEvents lblB2_H2_bis As System.Windows.Forms.Label
    Friend WithEvents lblB2_H9_bis_h As System.Windows.Forms.Label
    Friend WithEvents lblB2_H2_Text_bis As System.Windows.Forms.Label
    Friend WithEvents lblB1_CE_Text_bis As System.Windows.Forms.Label
    Friend WithEvents pcbSocBlue As System.Windows.Forms.PictureBox
    Friend WithEvents lblAttendere As System.Windows.Forms.Label
    Friend WithEvents lblAutonomia_Text_bis As System.Windows.Forms.Label
    Friend WithEvents pctAutonomia As System.Windows.Forms.PictureBox
    Friend WithEvents lblB1_TTG_bis_d As System.Windows.Forms.Label
    Friend WithEvents pcbB1_RelayOFF As System.Windows.Forms.PictureBox
    Friend WithEvents pcbB1_RelayON As System.Windows.Forms.PictureBox
    Friend WithEvents pcbB1_AlarmON As System.Windows.Forms.PictureBox
    Friend WithEvents pcbB1_AlarmOFF As System.Windows.Forms.PictureBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents lblB1_AlarmON_Text_bis As System.Windows.Forms.Label
    Friend WithEvents lblElapsed As System.Windows.Forms.Label
    ''' <summary>
    ''' OvalShape comes from the Visual Basic PowerPacks library, so the project must reference that
    ''' assembly to build and run.
    ''' </summary>
    Friend WithEvents shpBMVRunningB As Microsoft.VisualBasic.PowerPacks.OvalShape
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, so its handlers can update these labels
    ''' and shapes directly without Invoke.
    ''' </summary>
    Friend WithEvents TimerBMV_LampB As System.Windows.Forms.Timer
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents lblB2_H9_bis_m_label As System.Windows.Forms.Label
    Friend WithEvents lblB2_H9_bis_h_label As System.Windows.Forms.Label
    Friend WithEvents lblB2_H9_bis_m As System.Windows.Forms.Label
    Friend WithEvents lblB1_TTG_bis_d_Unit As System.Windows.Forms.Label
    Friend WithEvents lblB1_TTG_bis_h As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents pnlH9 As System.Windows.Forms.Panel
    Friend WithEvents lblB2_H9_bis_d_label As System.Windows.Forms.Label
    Friend WithEvents lblB2_H9_bis_d As System.Windows.Forms.Label
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents lblSpiaAllarmeAvvenutoBMV As System.Windows.Forms.Label

    'dichiarazione variabili

    Dim ComandoDaInviareBMV As String

    Dim TEST As Integer

    ''' <summary>
    ''' The eight bytes of the hex test frame that Button2 fills.
    ''' </summary>
    Dim bytes(7) As Byte

    ''' <summary>
    ''' Class-level Dim fields are Private, and both DateTime values read as DateTime.MinValue until
    ''' assigned.
    ''' </summary>
    Dim start_time As DateTime
    Dim stop_time As DateTime
    ''' <summary>
    ''' Holds TimeSpan.Zero until assigned.
    ''' </summary>
    Dim elapsed_time As TimeSpan

    ''' <summary>
    ''' Both flags start as False, the Boolean default, and stay so until code sets them.
    ''' </summary>
    Dim BMV_StringaArrivataA As Boolean
    Dim BMV_StringaArrivataB As Boolean

End Class
