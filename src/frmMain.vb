' Declares the controls of a Windows Forms form as fields of a partial, designer-generated class:
' picture boxes, panels, labels, text boxes, radio buttons, a group box, a button, a folder dialog
' and Visual Basic PowerPacks shapes. Each control field is declared WithEvents, so any method of
' the class can bind to its events with a Handles clause instead of AddHandler. Friend access lets
' other code in the same assembly read or update these controls directly.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmMain ' N.B.: Per usare SQLite.NET occorre cliccare su Reference, Browse, SQLite.Net, Open. Aggiungera' il riferimento a SQLite.net. Quindi NON serve piu' usare SQLite.Net.dll.
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents pcbPluriTempSegnale_1 As PictureBox
    Friend WithEvents pcbPluriTempSegnale_2 As PictureBox
    Friend WithEvents pnlPluriTempOrario As Panel
    Friend WithEvents lblOrarioPluriTemp As Label
    ''' <summary>
    ''' PowerPacks shapes such as OvalShape are drawn only when they sit in a ShapeContainer, which
    ''' is itself a control hosted by the form or a panel.
    ''' </summary>
    Friend WithEvents ShapeContainer7 As PowerPacks.ShapeContainer
    Friend WithEvents shpPluriTempTX As PowerPacks.OvalShape
    Friend WithEvents PictureBox16 As PictureBox
    Friend WithEvents lblQPIGS_9_Picco As Label
    Friend WithEvents shpBumpRele As PowerPacks.OvalShape
    Friend WithEvents lblBumpON As Label
    Friend WithEvents lblBumpOFF As Label
    ''' <summary>
    ''' FolderBrowserDialog is a component, not a visible control; it appears only while its
    ''' ShowDialog method runs.
    ''' </summary>
    Friend WithEvents FolderBrowserDialog1 As FolderBrowserDialog
    Friend WithEvents txtMemUsata As TextBox
    Friend WithEvents lblRRM As Label
    Friend WithEvents pctTDI_Ibrido As PictureBox
    Friend WithEvents ShapeContainer11 As PowerPacks.ShapeContainer
    Friend WithEvents OvalShape1 As PowerPacks.OvalShape
    Friend WithEvents txtEqTest As TextBox
    Friend WithEvents pnlEqualizzazione As Panel
    Friend WithEvents lblQBEQI_5_Cefalu As Label
    Friend WithEvents ShapeContainer12 As PowerPacks.ShapeContainer
    Friend WithEvents shpEqualizzazione As PowerPacks.OvalShape
    Friend WithEvents pctTDI_Equalizzazione As PictureBox
    Friend WithEvents txtEqGiorno_1 As TextBox
    Friend WithEvents txtEqGiorno_2 As TextBox
    Friend WithEvents rdbEqGestioneMivobex As RadioButton
    Friend WithEvents rdbEqGestioneInverter As RadioButton
    Friend WithEvents gpbEqGestione As GroupBox
    Friend WithEvents lblEconomy As Label
    Friend WithEvents lblInverterCloud As Label
    Friend WithEvents pctOrologioSlot As PictureBox
    Friend WithEvents lblQPIGS_12_PYL As Label
    Friend WithEvents pctPann_S2 As PictureBox
    Friend WithEvents pctPann_S1 As PictureBox
    Friend WithEvents lblNomeRegolatore_S2 As Label
    Friend WithEvents lblNomeRegolatore_S1 As Label
    Friend WithEvents lblS2_V As Label
    Friend WithEvents lblS1_V As Label
    Friend WithEvents lblS2_W As Label
    Friend WithEvents lblS1_W As Label
    Friend WithEvents btnTestInvioPYL As Button
    Friend WithEvents lblQPIGS_12_RELE As Label

    ''' <summary>
    ''' Dim at class level declares a Private field, and as a Boolean it starts as False until code
    ''' sets it.
    ''' </summary>
    Dim ProvaStringa0 As Boolean ' Nuovissimo 27/8/2019
End Class
