<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOrologioSlot
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOrologioSlot))
        Me.lblPM_POP_SLOT_2 = New System.Windows.Forms.Label()
        Me.lblAM_POP_SLOT_2 = New System.Windows.Forms.Label()
        Me.lblPOP_SLOT_2_23 = New System.Windows.Forms.Label()
        Me.lblPOP_SLOT_2_22 = New System.Windows.Forms.Label()
        Me.lblPOP_SLOT_2_21 = New System.Windows.Forms.Label()
        Me.lblPOP_SLOT_2_20 = New System.Windows.Forms.Label()
        Me.lblPOP_SLOT_2_19 = New System.Windows.Forms.Label()
        Me.lblPOP_SLOT_2_18 = New System.Windows.Forms.Label()
        Me.lblPOP_SLOT_2_17 = New System.Windows.Forms.Label()
        Me.lblPOP_SLOT_2_16 = New System.Windows.Forms.Label()
        Me.lblPOP_SLOT_2_15 = New System.Windows.Forms.Label()
        Me.lblPOP_SLOT_2_14 = New System.Windows.Forms.Label()
        Me.lblPOP_SLOT_2_13 = New System.Windows.Forms.Label()
        Me.lblPOP_SLOT_2_12 = New System.Windows.Forms.Label()
        Me.lblPOP_SLOT_2_11 = New System.Windows.Forms.Label()
        Me.lblPOP_SLOT_2_10 = New System.Windows.Forms.Label()
        Me.lblPOP_SLOT_2_09 = New System.Windows.Forms.Label()
        Me.lblPOP_SLOT_2_08 = New System.Windows.Forms.Label()
        Me.lblPOP_SLOT_2_07 = New System.Windows.Forms.Label()
        Me.lblPOP_SLOT_2_06 = New System.Windows.Forms.Label()
        Me.lblPOP_SLOT_2_05 = New System.Windows.Forms.Label()
        Me.lblPOP_SLOT_2_04 = New System.Windows.Forms.Label()
        Me.lblPOP_SLOT_2_03 = New System.Windows.Forms.Label()
        Me.lblPOP_SLOT_2_02 = New System.Windows.Forms.Label()
        Me.lblPOP_SLOT_2_01 = New System.Windows.Forms.Label()
        Me.lblPOP_SLOT_2_00 = New System.Windows.Forms.Label()
        Me.cmdPOP_SLOT_2 = New System.Windows.Forms.Button()
        Me.lnsRegUp_1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.cmdTornaMainDaOrologioSlot = New System.Windows.Forms.Button()
        Me.chkPOP_SLOT_2_Abilitato = New System.Windows.Forms.CheckBox()
        Me.lbl16Fin = New System.Windows.Forms.Label()
        Me.DTPickerEND_SLOT_2 = New System.Windows.Forms.DateTimePicker()
        Me.DTPickerINI_SLOT_2 = New System.Windows.Forms.DateTimePicker()
        Me.lbl16Ini = New System.Windows.Forms.Label()
        Me.gpbOraPOP_SLOT_2 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblSituazionePOP_SLOT_2 = New System.Windows.Forms.Label()
        Me.lblTestoPOP_SLOT_2 = New System.Windows.Forms.Label()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.lblSituazionePOP_SLOT_1 = New System.Windows.Forms.Label()
        Me.lblTestoPOP_SLOT_1 = New System.Windows.Forms.Label()
        Me.cmdPOP_SLOT_1 = New System.Windows.Forms.Button()
        Me.lblPOP_SLOT_1_00 = New System.Windows.Forms.Label()
        Me.lblPOP_SLOT_1_01 = New System.Windows.Forms.Label()
        Me.lblPOP_SLOT_1_02 = New System.Windows.Forms.Label()
        Me.lblPOP_SLOT_1_03 = New System.Windows.Forms.Label()
        Me.lblPOP_SLOT_1_04 = New System.Windows.Forms.Label()
        Me.lblPOP_SLOT_1_05 = New System.Windows.Forms.Label()
        Me.lblPOP_SLOT_1_06 = New System.Windows.Forms.Label()
        Me.lblPOP_SLOT_1_07 = New System.Windows.Forms.Label()
        Me.lblPOP_SLOT_1_08 = New System.Windows.Forms.Label()
        Me.lblPOP_SLOT_1_09 = New System.Windows.Forms.Label()
        Me.lblPOP_SLOT_1_10 = New System.Windows.Forms.Label()
        Me.lblPOP_SLOT_1_11 = New System.Windows.Forms.Label()
        Me.lblPOP_SLOT_1_12 = New System.Windows.Forms.Label()
        Me.lblPOP_SLOT_1_13 = New System.Windows.Forms.Label()
        Me.lblPOP_SLOT_1_14 = New System.Windows.Forms.Label()
        Me.lblPOP_SLOT_1_15 = New System.Windows.Forms.Label()
        Me.lblPOP_SLOT_1_16 = New System.Windows.Forms.Label()
        Me.lblPOP_SLOT_1_17 = New System.Windows.Forms.Label()
        Me.lblPOP_SLOT_1_18 = New System.Windows.Forms.Label()
        Me.lblPOP_SLOT_1_19 = New System.Windows.Forms.Label()
        Me.lblPOP_SLOT_1_20 = New System.Windows.Forms.Label()
        Me.lbl15Ini = New System.Windows.Forms.Label()
        Me.DTPickerINI_SLOT_1 = New System.Windows.Forms.DateTimePicker()
        Me.lblPOP_SLOT_1_21 = New System.Windows.Forms.Label()
        Me.lblPOP_SLOT_1_22 = New System.Windows.Forms.Label()
        Me.lblPOP_SLOT_1_23 = New System.Windows.Forms.Label()
        Me.lblAM_POP_SLOT_1 = New System.Windows.Forms.Label()
        Me.lblPM_POP_SLOT_1 = New System.Windows.Forms.Label()
        Me.DTPickerEND_SLOT_1 = New System.Windows.Forms.DateTimePicker()
        Me.lbl15Fin = New System.Windows.Forms.Label()
        Me.chkPOP_SLOT_1_Abilitato = New System.Windows.Forms.CheckBox()
        Me.gpbOraPOP_SLOT_1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.gpbOraPOP_SLOT_2.SuspendLayout()
        Me.gpbOraPOP_SLOT_1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblPM_POP_SLOT_2
        '
        resources.ApplyResources(Me.lblPM_POP_SLOT_2, "lblPM_POP_SLOT_2")
        Me.lblPM_POP_SLOT_2.ForeColor = System.Drawing.Color.Navy
        Me.lblPM_POP_SLOT_2.Name = "lblPM_POP_SLOT_2"
        '
        'lblAM_POP_SLOT_2
        '
        resources.ApplyResources(Me.lblAM_POP_SLOT_2, "lblAM_POP_SLOT_2")
        Me.lblAM_POP_SLOT_2.ForeColor = System.Drawing.Color.Navy
        Me.lblAM_POP_SLOT_2.Name = "lblAM_POP_SLOT_2"
        '
        'lblPOP_SLOT_2_23
        '
        Me.lblPOP_SLOT_2_23.BackColor = System.Drawing.Color.White
        Me.lblPOP_SLOT_2_23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP_SLOT_2_23, "lblPOP_SLOT_2_23")
        Me.lblPOP_SLOT_2_23.Name = "lblPOP_SLOT_2_23"
        '
        'lblPOP_SLOT_2_22
        '
        Me.lblPOP_SLOT_2_22.BackColor = System.Drawing.Color.White
        Me.lblPOP_SLOT_2_22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP_SLOT_2_22, "lblPOP_SLOT_2_22")
        Me.lblPOP_SLOT_2_22.Name = "lblPOP_SLOT_2_22"
        '
        'lblPOP_SLOT_2_21
        '
        Me.lblPOP_SLOT_2_21.BackColor = System.Drawing.Color.White
        Me.lblPOP_SLOT_2_21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP_SLOT_2_21, "lblPOP_SLOT_2_21")
        Me.lblPOP_SLOT_2_21.Name = "lblPOP_SLOT_2_21"
        '
        'lblPOP_SLOT_2_20
        '
        Me.lblPOP_SLOT_2_20.BackColor = System.Drawing.Color.White
        Me.lblPOP_SLOT_2_20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP_SLOT_2_20, "lblPOP_SLOT_2_20")
        Me.lblPOP_SLOT_2_20.Name = "lblPOP_SLOT_2_20"
        '
        'lblPOP_SLOT_2_19
        '
        Me.lblPOP_SLOT_2_19.BackColor = System.Drawing.Color.White
        Me.lblPOP_SLOT_2_19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP_SLOT_2_19, "lblPOP_SLOT_2_19")
        Me.lblPOP_SLOT_2_19.Name = "lblPOP_SLOT_2_19"
        '
        'lblPOP_SLOT_2_18
        '
        Me.lblPOP_SLOT_2_18.BackColor = System.Drawing.Color.White
        Me.lblPOP_SLOT_2_18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP_SLOT_2_18, "lblPOP_SLOT_2_18")
        Me.lblPOP_SLOT_2_18.Name = "lblPOP_SLOT_2_18"
        '
        'lblPOP_SLOT_2_17
        '
        Me.lblPOP_SLOT_2_17.BackColor = System.Drawing.Color.White
        Me.lblPOP_SLOT_2_17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP_SLOT_2_17, "lblPOP_SLOT_2_17")
        Me.lblPOP_SLOT_2_17.Name = "lblPOP_SLOT_2_17"
        '
        'lblPOP_SLOT_2_16
        '
        Me.lblPOP_SLOT_2_16.BackColor = System.Drawing.Color.White
        Me.lblPOP_SLOT_2_16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP_SLOT_2_16, "lblPOP_SLOT_2_16")
        Me.lblPOP_SLOT_2_16.Name = "lblPOP_SLOT_2_16"
        '
        'lblPOP_SLOT_2_15
        '
        Me.lblPOP_SLOT_2_15.BackColor = System.Drawing.Color.White
        Me.lblPOP_SLOT_2_15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP_SLOT_2_15, "lblPOP_SLOT_2_15")
        Me.lblPOP_SLOT_2_15.Name = "lblPOP_SLOT_2_15"
        '
        'lblPOP_SLOT_2_14
        '
        Me.lblPOP_SLOT_2_14.BackColor = System.Drawing.Color.White
        Me.lblPOP_SLOT_2_14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP_SLOT_2_14, "lblPOP_SLOT_2_14")
        Me.lblPOP_SLOT_2_14.Name = "lblPOP_SLOT_2_14"
        '
        'lblPOP_SLOT_2_13
        '
        Me.lblPOP_SLOT_2_13.BackColor = System.Drawing.Color.White
        Me.lblPOP_SLOT_2_13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP_SLOT_2_13, "lblPOP_SLOT_2_13")
        Me.lblPOP_SLOT_2_13.Name = "lblPOP_SLOT_2_13"
        '
        'lblPOP_SLOT_2_12
        '
        Me.lblPOP_SLOT_2_12.BackColor = System.Drawing.Color.White
        Me.lblPOP_SLOT_2_12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP_SLOT_2_12, "lblPOP_SLOT_2_12")
        Me.lblPOP_SLOT_2_12.Name = "lblPOP_SLOT_2_12"
        '
        'lblPOP_SLOT_2_11
        '
        Me.lblPOP_SLOT_2_11.BackColor = System.Drawing.Color.White
        Me.lblPOP_SLOT_2_11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP_SLOT_2_11, "lblPOP_SLOT_2_11")
        Me.lblPOP_SLOT_2_11.Name = "lblPOP_SLOT_2_11"
        '
        'lblPOP_SLOT_2_10
        '
        Me.lblPOP_SLOT_2_10.BackColor = System.Drawing.Color.White
        Me.lblPOP_SLOT_2_10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP_SLOT_2_10, "lblPOP_SLOT_2_10")
        Me.lblPOP_SLOT_2_10.Name = "lblPOP_SLOT_2_10"
        '
        'lblPOP_SLOT_2_09
        '
        Me.lblPOP_SLOT_2_09.BackColor = System.Drawing.Color.White
        Me.lblPOP_SLOT_2_09.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP_SLOT_2_09, "lblPOP_SLOT_2_09")
        Me.lblPOP_SLOT_2_09.Name = "lblPOP_SLOT_2_09"
        '
        'lblPOP_SLOT_2_08
        '
        Me.lblPOP_SLOT_2_08.BackColor = System.Drawing.Color.White
        Me.lblPOP_SLOT_2_08.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP_SLOT_2_08, "lblPOP_SLOT_2_08")
        Me.lblPOP_SLOT_2_08.Name = "lblPOP_SLOT_2_08"
        '
        'lblPOP_SLOT_2_07
        '
        Me.lblPOP_SLOT_2_07.BackColor = System.Drawing.Color.White
        Me.lblPOP_SLOT_2_07.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP_SLOT_2_07, "lblPOP_SLOT_2_07")
        Me.lblPOP_SLOT_2_07.Name = "lblPOP_SLOT_2_07"
        '
        'lblPOP_SLOT_2_06
        '
        Me.lblPOP_SLOT_2_06.BackColor = System.Drawing.Color.White
        Me.lblPOP_SLOT_2_06.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP_SLOT_2_06, "lblPOP_SLOT_2_06")
        Me.lblPOP_SLOT_2_06.Name = "lblPOP_SLOT_2_06"
        '
        'lblPOP_SLOT_2_05
        '
        Me.lblPOP_SLOT_2_05.BackColor = System.Drawing.Color.White
        Me.lblPOP_SLOT_2_05.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP_SLOT_2_05, "lblPOP_SLOT_2_05")
        Me.lblPOP_SLOT_2_05.Name = "lblPOP_SLOT_2_05"
        '
        'lblPOP_SLOT_2_04
        '
        Me.lblPOP_SLOT_2_04.BackColor = System.Drawing.Color.White
        Me.lblPOP_SLOT_2_04.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP_SLOT_2_04, "lblPOP_SLOT_2_04")
        Me.lblPOP_SLOT_2_04.Name = "lblPOP_SLOT_2_04"
        '
        'lblPOP_SLOT_2_03
        '
        Me.lblPOP_SLOT_2_03.BackColor = System.Drawing.Color.White
        Me.lblPOP_SLOT_2_03.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP_SLOT_2_03, "lblPOP_SLOT_2_03")
        Me.lblPOP_SLOT_2_03.Name = "lblPOP_SLOT_2_03"
        '
        'lblPOP_SLOT_2_02
        '
        Me.lblPOP_SLOT_2_02.BackColor = System.Drawing.Color.White
        Me.lblPOP_SLOT_2_02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP_SLOT_2_02, "lblPOP_SLOT_2_02")
        Me.lblPOP_SLOT_2_02.Name = "lblPOP_SLOT_2_02"
        '
        'lblPOP_SLOT_2_01
        '
        Me.lblPOP_SLOT_2_01.BackColor = System.Drawing.Color.White
        Me.lblPOP_SLOT_2_01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP_SLOT_2_01, "lblPOP_SLOT_2_01")
        Me.lblPOP_SLOT_2_01.Name = "lblPOP_SLOT_2_01"
        '
        'lblPOP_SLOT_2_00
        '
        Me.lblPOP_SLOT_2_00.BackColor = System.Drawing.Color.White
        Me.lblPOP_SLOT_2_00.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP_SLOT_2_00, "lblPOP_SLOT_2_00")
        Me.lblPOP_SLOT_2_00.Name = "lblPOP_SLOT_2_00"
        '
        'cmdPOP_SLOT_2
        '
        resources.ApplyResources(Me.cmdPOP_SLOT_2, "cmdPOP_SLOT_2")
        Me.cmdPOP_SLOT_2.Name = "cmdPOP_SLOT_2"
        Me.cmdPOP_SLOT_2.UseVisualStyleBackColor = True
        '
        'lnsRegUp_1
        '
        resources.ApplyResources(Me.lnsRegUp_1, "lnsRegUp_1")
        Me.lnsRegUp_1.Name = "lnsRegUp_1"
        '
        'cmdTornaMainDaOrologioSlot
        '
        resources.ApplyResources(Me.cmdTornaMainDaOrologioSlot, "cmdTornaMainDaOrologioSlot")
        Me.cmdTornaMainDaOrologioSlot.Name = "cmdTornaMainDaOrologioSlot"
        Me.cmdTornaMainDaOrologioSlot.UseVisualStyleBackColor = True
        '
        'chkPOP_SLOT_2_Abilitato
        '
        resources.ApplyResources(Me.chkPOP_SLOT_2_Abilitato, "chkPOP_SLOT_2_Abilitato")
        Me.chkPOP_SLOT_2_Abilitato.Name = "chkPOP_SLOT_2_Abilitato"
        Me.chkPOP_SLOT_2_Abilitato.UseVisualStyleBackColor = True
        '
        'lbl16Fin
        '
        resources.ApplyResources(Me.lbl16Fin, "lbl16Fin")
        Me.lbl16Fin.ForeColor = System.Drawing.Color.Navy
        Me.lbl16Fin.Name = "lbl16Fin"
        '
        'DTPickerEND_SLOT_2
        '
        resources.ApplyResources(Me.DTPickerEND_SLOT_2, "DTPickerEND_SLOT_2")
        Me.DTPickerEND_SLOT_2.Name = "DTPickerEND_SLOT_2"
        '
        'DTPickerINI_SLOT_2
        '
        resources.ApplyResources(Me.DTPickerINI_SLOT_2, "DTPickerINI_SLOT_2")
        Me.DTPickerINI_SLOT_2.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTPickerINI_SLOT_2.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DTPickerINI_SLOT_2.CalendarTrailingForeColor = System.Drawing.Color.Aqua
        Me.DTPickerINI_SLOT_2.Name = "DTPickerINI_SLOT_2"
        '
        'lbl16Ini
        '
        resources.ApplyResources(Me.lbl16Ini, "lbl16Ini")
        Me.lbl16Ini.ForeColor = System.Drawing.Color.Navy
        Me.lbl16Ini.Name = "lbl16Ini"
        '
        'gpbOraPOP_SLOT_2
        '
        Me.gpbOraPOP_SLOT_2.Controls.Add(Me.Label2)
        Me.gpbOraPOP_SLOT_2.Controls.Add(Me.lblSituazionePOP_SLOT_2)
        Me.gpbOraPOP_SLOT_2.Controls.Add(Me.lblTestoPOP_SLOT_2)
        Me.gpbOraPOP_SLOT_2.Controls.Add(Me.lblPOP_SLOT_2_06)
        Me.gpbOraPOP_SLOT_2.Controls.Add(Me.chkPOP_SLOT_2_Abilitato)
        Me.gpbOraPOP_SLOT_2.Controls.Add(Me.cmdPOP_SLOT_2)
        Me.gpbOraPOP_SLOT_2.Controls.Add(Me.lbl16Fin)
        Me.gpbOraPOP_SLOT_2.Controls.Add(Me.lblPOP_SLOT_2_00)
        Me.gpbOraPOP_SLOT_2.Controls.Add(Me.DTPickerEND_SLOT_2)
        Me.gpbOraPOP_SLOT_2.Controls.Add(Me.lblPOP_SLOT_2_01)
        Me.gpbOraPOP_SLOT_2.Controls.Add(Me.DTPickerINI_SLOT_2)
        Me.gpbOraPOP_SLOT_2.Controls.Add(Me.lblPOP_SLOT_2_02)
        Me.gpbOraPOP_SLOT_2.Controls.Add(Me.lbl16Ini)
        Me.gpbOraPOP_SLOT_2.Controls.Add(Me.lblPOP_SLOT_2_03)
        Me.gpbOraPOP_SLOT_2.Controls.Add(Me.lblPOP_SLOT_2_04)
        Me.gpbOraPOP_SLOT_2.Controls.Add(Me.lblPM_POP_SLOT_2)
        Me.gpbOraPOP_SLOT_2.Controls.Add(Me.lblPOP_SLOT_2_05)
        Me.gpbOraPOP_SLOT_2.Controls.Add(Me.lblPOP_SLOT_2_07)
        Me.gpbOraPOP_SLOT_2.Controls.Add(Me.lblAM_POP_SLOT_2)
        Me.gpbOraPOP_SLOT_2.Controls.Add(Me.lblPOP_SLOT_2_08)
        Me.gpbOraPOP_SLOT_2.Controls.Add(Me.lblPOP_SLOT_2_23)
        Me.gpbOraPOP_SLOT_2.Controls.Add(Me.lblPOP_SLOT_2_09)
        Me.gpbOraPOP_SLOT_2.Controls.Add(Me.lblPOP_SLOT_2_10)
        Me.gpbOraPOP_SLOT_2.Controls.Add(Me.lblPOP_SLOT_2_22)
        Me.gpbOraPOP_SLOT_2.Controls.Add(Me.lblPOP_SLOT_2_11)
        Me.gpbOraPOP_SLOT_2.Controls.Add(Me.lblPOP_SLOT_2_21)
        Me.gpbOraPOP_SLOT_2.Controls.Add(Me.lblPOP_SLOT_2_12)
        Me.gpbOraPOP_SLOT_2.Controls.Add(Me.lblPOP_SLOT_2_20)
        Me.gpbOraPOP_SLOT_2.Controls.Add(Me.lblPOP_SLOT_2_13)
        Me.gpbOraPOP_SLOT_2.Controls.Add(Me.lblPOP_SLOT_2_19)
        Me.gpbOraPOP_SLOT_2.Controls.Add(Me.lblPOP_SLOT_2_14)
        Me.gpbOraPOP_SLOT_2.Controls.Add(Me.lblPOP_SLOT_2_18)
        Me.gpbOraPOP_SLOT_2.Controls.Add(Me.lblPOP_SLOT_2_15)
        Me.gpbOraPOP_SLOT_2.Controls.Add(Me.lblPOP_SLOT_2_17)
        Me.gpbOraPOP_SLOT_2.Controls.Add(Me.lblPOP_SLOT_2_16)
        resources.ApplyResources(Me.gpbOraPOP_SLOT_2, "gpbOraPOP_SLOT_2")
        Me.gpbOraPOP_SLOT_2.ForeColor = System.Drawing.Color.Navy
        Me.gpbOraPOP_SLOT_2.Name = "gpbOraPOP_SLOT_2"
        Me.gpbOraPOP_SLOT_2.TabStop = False
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Name = "Label2"
        '
        'lblSituazionePOP_SLOT_2
        '
        resources.ApplyResources(Me.lblSituazionePOP_SLOT_2, "lblSituazionePOP_SLOT_2")
        Me.lblSituazionePOP_SLOT_2.BackColor = System.Drawing.Color.White
        Me.lblSituazionePOP_SLOT_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSituazionePOP_SLOT_2.Name = "lblSituazionePOP_SLOT_2"
        '
        'lblTestoPOP_SLOT_2
        '
        resources.ApplyResources(Me.lblTestoPOP_SLOT_2, "lblTestoPOP_SLOT_2")
        Me.lblTestoPOP_SLOT_2.ForeColor = System.Drawing.Color.Navy
        Me.lblTestoPOP_SLOT_2.Name = "lblTestoPOP_SLOT_2"
        '
        'ShapeContainer1
        '
        resources.ApplyResources(Me.ShapeContainer1, "ShapeContainer1")
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.lnsRegUp_1})
        Me.ShapeContainer1.TabStop = False
        '
        'lblSituazionePOP_SLOT_1
        '
        resources.ApplyResources(Me.lblSituazionePOP_SLOT_1, "lblSituazionePOP_SLOT_1")
        Me.lblSituazionePOP_SLOT_1.BackColor = System.Drawing.Color.White
        Me.lblSituazionePOP_SLOT_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSituazionePOP_SLOT_1.Name = "lblSituazionePOP_SLOT_1"
        '
        'lblTestoPOP_SLOT_1
        '
        resources.ApplyResources(Me.lblTestoPOP_SLOT_1, "lblTestoPOP_SLOT_1")
        Me.lblTestoPOP_SLOT_1.ForeColor = System.Drawing.Color.Navy
        Me.lblTestoPOP_SLOT_1.Name = "lblTestoPOP_SLOT_1"
        '
        'cmdPOP_SLOT_1
        '
        resources.ApplyResources(Me.cmdPOP_SLOT_1, "cmdPOP_SLOT_1")
        Me.cmdPOP_SLOT_1.Name = "cmdPOP_SLOT_1"
        Me.cmdPOP_SLOT_1.UseVisualStyleBackColor = True
        '
        'lblPOP_SLOT_1_00
        '
        Me.lblPOP_SLOT_1_00.BackColor = System.Drawing.Color.White
        Me.lblPOP_SLOT_1_00.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP_SLOT_1_00, "lblPOP_SLOT_1_00")
        Me.lblPOP_SLOT_1_00.Name = "lblPOP_SLOT_1_00"
        '
        'lblPOP_SLOT_1_01
        '
        Me.lblPOP_SLOT_1_01.BackColor = System.Drawing.Color.White
        Me.lblPOP_SLOT_1_01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP_SLOT_1_01, "lblPOP_SLOT_1_01")
        Me.lblPOP_SLOT_1_01.Name = "lblPOP_SLOT_1_01"
        '
        'lblPOP_SLOT_1_02
        '
        Me.lblPOP_SLOT_1_02.BackColor = System.Drawing.Color.White
        Me.lblPOP_SLOT_1_02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP_SLOT_1_02, "lblPOP_SLOT_1_02")
        Me.lblPOP_SLOT_1_02.Name = "lblPOP_SLOT_1_02"
        '
        'lblPOP_SLOT_1_03
        '
        Me.lblPOP_SLOT_1_03.BackColor = System.Drawing.Color.White
        Me.lblPOP_SLOT_1_03.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP_SLOT_1_03, "lblPOP_SLOT_1_03")
        Me.lblPOP_SLOT_1_03.Name = "lblPOP_SLOT_1_03"
        '
        'lblPOP_SLOT_1_04
        '
        Me.lblPOP_SLOT_1_04.BackColor = System.Drawing.Color.White
        Me.lblPOP_SLOT_1_04.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP_SLOT_1_04, "lblPOP_SLOT_1_04")
        Me.lblPOP_SLOT_1_04.Name = "lblPOP_SLOT_1_04"
        '
        'lblPOP_SLOT_1_05
        '
        Me.lblPOP_SLOT_1_05.BackColor = System.Drawing.Color.White
        Me.lblPOP_SLOT_1_05.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP_SLOT_1_05, "lblPOP_SLOT_1_05")
        Me.lblPOP_SLOT_1_05.Name = "lblPOP_SLOT_1_05"
        '
        'lblPOP_SLOT_1_06
        '
        Me.lblPOP_SLOT_1_06.BackColor = System.Drawing.Color.White
        Me.lblPOP_SLOT_1_06.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP_SLOT_1_06, "lblPOP_SLOT_1_06")
        Me.lblPOP_SLOT_1_06.Name = "lblPOP_SLOT_1_06"
        '
        'lblPOP_SLOT_1_07
        '
        Me.lblPOP_SLOT_1_07.BackColor = System.Drawing.Color.White
        Me.lblPOP_SLOT_1_07.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP_SLOT_1_07, "lblPOP_SLOT_1_07")
        Me.lblPOP_SLOT_1_07.Name = "lblPOP_SLOT_1_07"
        '
        'lblPOP_SLOT_1_08
        '
        Me.lblPOP_SLOT_1_08.BackColor = System.Drawing.Color.White
        Me.lblPOP_SLOT_1_08.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP_SLOT_1_08, "lblPOP_SLOT_1_08")
        Me.lblPOP_SLOT_1_08.Name = "lblPOP_SLOT_1_08"
        '
        'lblPOP_SLOT_1_09
        '
        Me.lblPOP_SLOT_1_09.BackColor = System.Drawing.Color.White
        Me.lblPOP_SLOT_1_09.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP_SLOT_1_09, "lblPOP_SLOT_1_09")
        Me.lblPOP_SLOT_1_09.Name = "lblPOP_SLOT_1_09"
        '
        'lblPOP_SLOT_1_10
        '
        Me.lblPOP_SLOT_1_10.BackColor = System.Drawing.Color.White
        Me.lblPOP_SLOT_1_10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP_SLOT_1_10, "lblPOP_SLOT_1_10")
        Me.lblPOP_SLOT_1_10.Name = "lblPOP_SLOT_1_10"
        '
        'lblPOP_SLOT_1_11
        '
        Me.lblPOP_SLOT_1_11.BackColor = System.Drawing.Color.White
        Me.lblPOP_SLOT_1_11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP_SLOT_1_11, "lblPOP_SLOT_1_11")
        Me.lblPOP_SLOT_1_11.Name = "lblPOP_SLOT_1_11"
        '
        'lblPOP_SLOT_1_12
        '
        Me.lblPOP_SLOT_1_12.BackColor = System.Drawing.Color.White
        Me.lblPOP_SLOT_1_12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP_SLOT_1_12, "lblPOP_SLOT_1_12")
        Me.lblPOP_SLOT_1_12.Name = "lblPOP_SLOT_1_12"
        '
        'lblPOP_SLOT_1_13
        '
        Me.lblPOP_SLOT_1_13.BackColor = System.Drawing.Color.White
        Me.lblPOP_SLOT_1_13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP_SLOT_1_13, "lblPOP_SLOT_1_13")
        Me.lblPOP_SLOT_1_13.Name = "lblPOP_SLOT_1_13"
        '
        'lblPOP_SLOT_1_14
        '
        Me.lblPOP_SLOT_1_14.BackColor = System.Drawing.Color.White
        Me.lblPOP_SLOT_1_14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP_SLOT_1_14, "lblPOP_SLOT_1_14")
        Me.lblPOP_SLOT_1_14.Name = "lblPOP_SLOT_1_14"
        '
        'lblPOP_SLOT_1_15
        '
        Me.lblPOP_SLOT_1_15.BackColor = System.Drawing.Color.White
        Me.lblPOP_SLOT_1_15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP_SLOT_1_15, "lblPOP_SLOT_1_15")
        Me.lblPOP_SLOT_1_15.Name = "lblPOP_SLOT_1_15"
        '
        'lblPOP_SLOT_1_16
        '
        Me.lblPOP_SLOT_1_16.BackColor = System.Drawing.Color.White
        Me.lblPOP_SLOT_1_16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP_SLOT_1_16, "lblPOP_SLOT_1_16")
        Me.lblPOP_SLOT_1_16.Name = "lblPOP_SLOT_1_16"
        '
        'lblPOP_SLOT_1_17
        '
        Me.lblPOP_SLOT_1_17.BackColor = System.Drawing.Color.White
        Me.lblPOP_SLOT_1_17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP_SLOT_1_17, "lblPOP_SLOT_1_17")
        Me.lblPOP_SLOT_1_17.Name = "lblPOP_SLOT_1_17"
        '
        'lblPOP_SLOT_1_18
        '
        Me.lblPOP_SLOT_1_18.BackColor = System.Drawing.Color.White
        Me.lblPOP_SLOT_1_18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP_SLOT_1_18, "lblPOP_SLOT_1_18")
        Me.lblPOP_SLOT_1_18.Name = "lblPOP_SLOT_1_18"
        '
        'lblPOP_SLOT_1_19
        '
        Me.lblPOP_SLOT_1_19.BackColor = System.Drawing.Color.White
        Me.lblPOP_SLOT_1_19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP_SLOT_1_19, "lblPOP_SLOT_1_19")
        Me.lblPOP_SLOT_1_19.Name = "lblPOP_SLOT_1_19"
        '
        'lblPOP_SLOT_1_20
        '
        Me.lblPOP_SLOT_1_20.BackColor = System.Drawing.Color.White
        Me.lblPOP_SLOT_1_20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP_SLOT_1_20, "lblPOP_SLOT_1_20")
        Me.lblPOP_SLOT_1_20.Name = "lblPOP_SLOT_1_20"
        '
        'lbl15Ini
        '
        resources.ApplyResources(Me.lbl15Ini, "lbl15Ini")
        Me.lbl15Ini.ForeColor = System.Drawing.Color.Navy
        Me.lbl15Ini.Name = "lbl15Ini"
        '
        'DTPickerINI_SLOT_1
        '
        resources.ApplyResources(Me.DTPickerINI_SLOT_1, "DTPickerINI_SLOT_1")
        Me.DTPickerINI_SLOT_1.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTPickerINI_SLOT_1.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DTPickerINI_SLOT_1.CalendarTrailingForeColor = System.Drawing.Color.Aqua
        Me.DTPickerINI_SLOT_1.Name = "DTPickerINI_SLOT_1"
        '
        'lblPOP_SLOT_1_21
        '
        Me.lblPOP_SLOT_1_21.BackColor = System.Drawing.Color.White
        Me.lblPOP_SLOT_1_21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP_SLOT_1_21, "lblPOP_SLOT_1_21")
        Me.lblPOP_SLOT_1_21.Name = "lblPOP_SLOT_1_21"
        '
        'lblPOP_SLOT_1_22
        '
        Me.lblPOP_SLOT_1_22.BackColor = System.Drawing.Color.White
        Me.lblPOP_SLOT_1_22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP_SLOT_1_22, "lblPOP_SLOT_1_22")
        Me.lblPOP_SLOT_1_22.Name = "lblPOP_SLOT_1_22"
        '
        'lblPOP_SLOT_1_23
        '
        Me.lblPOP_SLOT_1_23.BackColor = System.Drawing.Color.White
        Me.lblPOP_SLOT_1_23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPOP_SLOT_1_23, "lblPOP_SLOT_1_23")
        Me.lblPOP_SLOT_1_23.Name = "lblPOP_SLOT_1_23"
        '
        'lblAM_POP_SLOT_1
        '
        resources.ApplyResources(Me.lblAM_POP_SLOT_1, "lblAM_POP_SLOT_1")
        Me.lblAM_POP_SLOT_1.ForeColor = System.Drawing.Color.Navy
        Me.lblAM_POP_SLOT_1.Name = "lblAM_POP_SLOT_1"
        '
        'lblPM_POP_SLOT_1
        '
        resources.ApplyResources(Me.lblPM_POP_SLOT_1, "lblPM_POP_SLOT_1")
        Me.lblPM_POP_SLOT_1.ForeColor = System.Drawing.Color.Navy
        Me.lblPM_POP_SLOT_1.Name = "lblPM_POP_SLOT_1"
        '
        'DTPickerEND_SLOT_1
        '
        resources.ApplyResources(Me.DTPickerEND_SLOT_1, "DTPickerEND_SLOT_1")
        Me.DTPickerEND_SLOT_1.Name = "DTPickerEND_SLOT_1"
        '
        'lbl15Fin
        '
        resources.ApplyResources(Me.lbl15Fin, "lbl15Fin")
        Me.lbl15Fin.ForeColor = System.Drawing.Color.Navy
        Me.lbl15Fin.Name = "lbl15Fin"
        '
        'chkPOP_SLOT_1_Abilitato
        '
        resources.ApplyResources(Me.chkPOP_SLOT_1_Abilitato, "chkPOP_SLOT_1_Abilitato")
        Me.chkPOP_SLOT_1_Abilitato.Name = "chkPOP_SLOT_1_Abilitato"
        Me.chkPOP_SLOT_1_Abilitato.UseVisualStyleBackColor = True
        '
        'gpbOraPOP_SLOT_1
        '
        Me.gpbOraPOP_SLOT_1.Controls.Add(Me.Label1)
        Me.gpbOraPOP_SLOT_1.Controls.Add(Me.lblSituazionePOP_SLOT_1)
        Me.gpbOraPOP_SLOT_1.Controls.Add(Me.lblTestoPOP_SLOT_1)
        Me.gpbOraPOP_SLOT_1.Controls.Add(Me.chkPOP_SLOT_1_Abilitato)
        Me.gpbOraPOP_SLOT_1.Controls.Add(Me.lbl15Fin)
        Me.gpbOraPOP_SLOT_1.Controls.Add(Me.DTPickerEND_SLOT_1)
        Me.gpbOraPOP_SLOT_1.Controls.Add(Me.lblPM_POP_SLOT_1)
        Me.gpbOraPOP_SLOT_1.Controls.Add(Me.lblAM_POP_SLOT_1)
        Me.gpbOraPOP_SLOT_1.Controls.Add(Me.lblPOP_SLOT_1_23)
        Me.gpbOraPOP_SLOT_1.Controls.Add(Me.lblPOP_SLOT_1_22)
        Me.gpbOraPOP_SLOT_1.Controls.Add(Me.lblPOP_SLOT_1_21)
        Me.gpbOraPOP_SLOT_1.Controls.Add(Me.DTPickerINI_SLOT_1)
        Me.gpbOraPOP_SLOT_1.Controls.Add(Me.lbl15Ini)
        Me.gpbOraPOP_SLOT_1.Controls.Add(Me.lblPOP_SLOT_1_20)
        Me.gpbOraPOP_SLOT_1.Controls.Add(Me.lblPOP_SLOT_1_19)
        Me.gpbOraPOP_SLOT_1.Controls.Add(Me.lblPOP_SLOT_1_18)
        Me.gpbOraPOP_SLOT_1.Controls.Add(Me.lblPOP_SLOT_1_17)
        Me.gpbOraPOP_SLOT_1.Controls.Add(Me.lblPOP_SLOT_1_16)
        Me.gpbOraPOP_SLOT_1.Controls.Add(Me.lblPOP_SLOT_1_15)
        Me.gpbOraPOP_SLOT_1.Controls.Add(Me.lblPOP_SLOT_1_14)
        Me.gpbOraPOP_SLOT_1.Controls.Add(Me.lblPOP_SLOT_1_13)
        Me.gpbOraPOP_SLOT_1.Controls.Add(Me.lblPOP_SLOT_1_12)
        Me.gpbOraPOP_SLOT_1.Controls.Add(Me.lblPOP_SLOT_1_11)
        Me.gpbOraPOP_SLOT_1.Controls.Add(Me.lblPOP_SLOT_1_10)
        Me.gpbOraPOP_SLOT_1.Controls.Add(Me.lblPOP_SLOT_1_09)
        Me.gpbOraPOP_SLOT_1.Controls.Add(Me.lblPOP_SLOT_1_08)
        Me.gpbOraPOP_SLOT_1.Controls.Add(Me.lblPOP_SLOT_1_07)
        Me.gpbOraPOP_SLOT_1.Controls.Add(Me.lblPOP_SLOT_1_06)
        Me.gpbOraPOP_SLOT_1.Controls.Add(Me.lblPOP_SLOT_1_05)
        Me.gpbOraPOP_SLOT_1.Controls.Add(Me.lblPOP_SLOT_1_04)
        Me.gpbOraPOP_SLOT_1.Controls.Add(Me.lblPOP_SLOT_1_03)
        Me.gpbOraPOP_SLOT_1.Controls.Add(Me.lblPOP_SLOT_1_02)
        Me.gpbOraPOP_SLOT_1.Controls.Add(Me.lblPOP_SLOT_1_01)
        Me.gpbOraPOP_SLOT_1.Controls.Add(Me.lblPOP_SLOT_1_00)
        Me.gpbOraPOP_SLOT_1.Controls.Add(Me.cmdPOP_SLOT_1)
        resources.ApplyResources(Me.gpbOraPOP_SLOT_1, "gpbOraPOP_SLOT_1")
        Me.gpbOraPOP_SLOT_1.ForeColor = System.Drawing.Color.Navy
        Me.gpbOraPOP_SLOT_1.Name = "gpbOraPOP_SLOT_1"
        Me.gpbOraPOP_SLOT_1.TabStop = False
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Name = "Label1"
        '
        'frmOrologioSlot
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.LightBlue
        resources.ApplyResources(Me, "$this")
        Me.ControlBox = False
        Me.Controls.Add(Me.gpbOraPOP_SLOT_2)
        Me.Controls.Add(Me.cmdTornaMainDaOrologioSlot)
        Me.Controls.Add(Me.gpbOraPOP_SLOT_1)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MinimizeBox = False
        Me.Name = "frmOrologioSlot"
        Me.gpbOraPOP_SLOT_2.ResumeLayout(False)
        Me.gpbOraPOP_SLOT_2.PerformLayout()
        Me.gpbOraPOP_SLOT_1.ResumeLayout(False)
        Me.gpbOraPOP_SLOT_1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblPM_POP_SLOT_2 As Label
    Friend WithEvents lblAM_POP_SLOT_2 As Label
    Friend WithEvents lblPOP_SLOT_2_23 As Label
    Friend WithEvents lblPOP_SLOT_2_22 As Label
    Friend WithEvents lblPOP_SLOT_2_21 As Label
    Friend WithEvents lblPOP_SLOT_2_20 As Label
    Friend WithEvents lblPOP_SLOT_2_19 As Label
    Friend WithEvents lblPOP_SLOT_2_18 As Label
    Friend WithEvents lblPOP_SLOT_2_17 As Label
    Friend WithEvents lblPOP_SLOT_2_16 As Label
    Friend WithEvents lblPOP_SLOT_2_15 As Label
    Friend WithEvents lblPOP_SLOT_2_14 As Label
    Friend WithEvents lblPOP_SLOT_2_13 As Label
    Friend WithEvents lblPOP_SLOT_2_12 As Label
    Friend WithEvents lblPOP_SLOT_2_11 As Label
    Friend WithEvents lblPOP_SLOT_2_10 As Label
    Friend WithEvents lblPOP_SLOT_2_09 As Label
    Friend WithEvents lblPOP_SLOT_2_08 As Label
    Friend WithEvents lblPOP_SLOT_2_07 As Label
    Friend WithEvents lblPOP_SLOT_2_06 As Label
    Friend WithEvents lblPOP_SLOT_2_05 As Label
    Friend WithEvents lblPOP_SLOT_2_04 As Label
    Friend WithEvents lblPOP_SLOT_2_03 As Label
    Friend WithEvents lblPOP_SLOT_2_02 As Label
    Friend WithEvents lblPOP_SLOT_2_01 As Label
    Friend WithEvents lblPOP_SLOT_2_00 As Label
    Friend WithEvents cmdPOP_SLOT_2 As Button
    Private WithEvents lnsRegUp_1 As PowerPacks.LineShape
    Friend WithEvents cmdTornaMainDaOrologioSlot As Button
    Friend WithEvents chkPOP_SLOT_2_Abilitato As CheckBox
    Friend WithEvents lbl16Fin As Label
    Friend WithEvents DTPickerEND_SLOT_2 As DateTimePicker
    Friend WithEvents DTPickerINI_SLOT_2 As DateTimePicker
    Friend WithEvents lbl16Ini As Label
    Friend WithEvents gpbOraPOP_SLOT_2 As GroupBox
    Friend WithEvents ShapeContainer1 As PowerPacks.ShapeContainer
    Friend WithEvents lblSituazionePOP_SLOT_1 As Label
    Friend WithEvents lblTestoPOP_SLOT_1 As Label
    Friend WithEvents cmdPOP_SLOT_1 As Button
    Friend WithEvents lblPOP_SLOT_1_00 As Label
    Friend WithEvents lblPOP_SLOT_1_01 As Label
    Friend WithEvents lblPOP_SLOT_1_02 As Label
    Friend WithEvents lblPOP_SLOT_1_03 As Label
    Friend WithEvents lblPOP_SLOT_1_04 As Label
    Friend WithEvents lblPOP_SLOT_1_05 As Label
    Friend WithEvents lblPOP_SLOT_1_06 As Label
    Friend WithEvents lblPOP_SLOT_1_07 As Label
    Friend WithEvents lblPOP_SLOT_1_08 As Label
    Friend WithEvents lblPOP_SLOT_1_09 As Label
    Friend WithEvents lblPOP_SLOT_1_10 As Label
    Friend WithEvents lblPOP_SLOT_1_11 As Label
    Friend WithEvents lblPOP_SLOT_1_12 As Label
    Friend WithEvents lblPOP_SLOT_1_13 As Label
    Friend WithEvents lblPOP_SLOT_1_14 As Label
    Friend WithEvents lblPOP_SLOT_1_15 As Label
    Friend WithEvents lblPOP_SLOT_1_16 As Label
    Friend WithEvents lblPOP_SLOT_1_17 As Label
    Friend WithEvents lblPOP_SLOT_1_18 As Label
    Friend WithEvents lblPOP_SLOT_1_19 As Label
    Friend WithEvents lblPOP_SLOT_1_20 As Label
    Friend WithEvents lbl15Ini As Label
    Friend WithEvents DTPickerINI_SLOT_1 As DateTimePicker
    Friend WithEvents lblPOP_SLOT_1_21 As Label
    Friend WithEvents lblPOP_SLOT_1_22 As Label
    Friend WithEvents lblPOP_SLOT_1_23 As Label
    Friend WithEvents lblAM_POP_SLOT_1 As Label
    Friend WithEvents lblPM_POP_SLOT_1 As Label
    Friend WithEvents DTPickerEND_SLOT_1 As DateTimePicker
    Friend WithEvents lbl15Fin As Label
    Friend WithEvents chkPOP_SLOT_1_Abilitato As CheckBox
    Friend WithEvents gpbOraPOP_SLOT_1 As GroupBox
    Friend WithEvents lblSituazionePOP_SLOT_2 As Label
    Friend WithEvents lblTestoPOP_SLOT_2 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
End Class
