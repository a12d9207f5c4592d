<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNotifiche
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNotifiche))
        Me.cmdDaNotificheASetup = New System.Windows.Forms.Button()
        Me.chkInvioAllarmeQPIWSAbilitato_2 = New System.Windows.Forms.CheckBox()
        Me.chkInvioAllarmeQPIWSAbilitato_6 = New System.Windows.Forms.CheckBox()
        Me.chkInvioAllarmeQPIWSAbilitato_51 = New System.Windows.Forms.CheckBox()
        Me.gpbNotifiche = New System.Windows.Forms.GroupBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.chkInvioAllarmeQPIWSAbilitato_55 = New System.Windows.Forms.CheckBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.chkInvioAllarmeQPIWSAbilitato_54_Triangolo = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.chkInvioAllarmeQPIWSAbilitato_51_Triangolo = New System.Windows.Forms.CheckBox()
        Me.chkInvioAllarmeQPIWSAbilitato_50_Triangolo = New System.Windows.Forms.CheckBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.pctSogliaC_Abilitata = New System.Windows.Forms.PictureBox()
        Me.chkInvioAllarmeQPIWSAbilitato_52_Triangolo = New System.Windows.Forms.CheckBox()
        Me.chkInvioAllarmeQPIWSAbilitato_6_Triangolo = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.cmdTestInvioNotificaApp = New System.Windows.Forms.Button()
        Me.chkAllarmeQPIWS_Luciapp = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmdTestInvioNotificaMail = New System.Windows.Forms.Button()
        Me.chkAllarmeQPIWS_Email = New System.Windows.Forms.CheckBox()
        Me.txtMailNormale = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtAllarmeQPIWS_54_SogliaBatteria = New System.Windows.Forms.TextBox()
        Me.chkInvioAllarmeQPIWSAbilitato_99 = New System.Windows.Forms.CheckBox()
        Me.chkInvioAllarmeQPIWSAbilitato_54 = New System.Windows.Forms.CheckBox()
        Me.chkInvioAllarmeQPIWSAbilitato_53 = New System.Windows.Forms.CheckBox()
        Me.chkInvioAllarmeQPIWSAbilitato_52 = New System.Windows.Forms.CheckBox()
        Me.chkInvioAllarmeQPIWSAbilitato_50 = New System.Windows.Forms.CheckBox()
        Me.chkInvioAllarmeQPIWSAbilitato_17 = New System.Windows.Forms.CheckBox()
        Me.chkInvioAllarmeQPIWSAbilitato_13 = New System.Windows.Forms.CheckBox()
        Me.chkInvioAllarmeQPIWSAbilitato_12 = New System.Windows.Forms.CheckBox()
        Me.chkInvioAllarmeQPIWSAbilitato_11 = New System.Windows.Forms.CheckBox()
        Me.chkInvioAllarmeQPIWSAbilitato_10 = New System.Windows.Forms.CheckBox()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape4 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdSalvaConfigurazioneNotifiche = New System.Windows.Forms.Button()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.gpbNotifiche.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctSogliaC_Abilitata, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdDaNotificheASetup
        '
        resources.ApplyResources(Me.cmdDaNotificheASetup, "cmdDaNotificheASetup")
        Me.cmdDaNotificheASetup.Name = "cmdDaNotificheASetup"
        Me.cmdDaNotificheASetup.UseVisualStyleBackColor = True
        '
        'chkInvioAllarmeQPIWSAbilitato_2
        '
        resources.ApplyResources(Me.chkInvioAllarmeQPIWSAbilitato_2, "chkInvioAllarmeQPIWSAbilitato_2")
        Me.chkInvioAllarmeQPIWSAbilitato_2.ForeColor = System.Drawing.Color.Navy
        Me.chkInvioAllarmeQPIWSAbilitato_2.Name = "chkInvioAllarmeQPIWSAbilitato_2"
        Me.chkInvioAllarmeQPIWSAbilitato_2.UseVisualStyleBackColor = True
        '
        'chkInvioAllarmeQPIWSAbilitato_6
        '
        resources.ApplyResources(Me.chkInvioAllarmeQPIWSAbilitato_6, "chkInvioAllarmeQPIWSAbilitato_6")
        Me.chkInvioAllarmeQPIWSAbilitato_6.ForeColor = System.Drawing.Color.Navy
        Me.chkInvioAllarmeQPIWSAbilitato_6.Name = "chkInvioAllarmeQPIWSAbilitato_6"
        Me.chkInvioAllarmeQPIWSAbilitato_6.UseVisualStyleBackColor = True
        '
        'chkInvioAllarmeQPIWSAbilitato_51
        '
        resources.ApplyResources(Me.chkInvioAllarmeQPIWSAbilitato_51, "chkInvioAllarmeQPIWSAbilitato_51")
        Me.chkInvioAllarmeQPIWSAbilitato_51.ForeColor = System.Drawing.Color.Navy
        Me.chkInvioAllarmeQPIWSAbilitato_51.Name = "chkInvioAllarmeQPIWSAbilitato_51"
        Me.chkInvioAllarmeQPIWSAbilitato_51.UseVisualStyleBackColor = True
        '
        'gpbNotifiche
        '
        Me.gpbNotifiche.Controls.Add(Me.CheckBox1)
        Me.gpbNotifiche.Controls.Add(Me.chkInvioAllarmeQPIWSAbilitato_55)
        Me.gpbNotifiche.Controls.Add(Me.PictureBox8)
        Me.gpbNotifiche.Controls.Add(Me.PictureBox7)
        Me.gpbNotifiche.Controls.Add(Me.CheckBox11)
        Me.gpbNotifiche.Controls.Add(Me.CheckBox6)
        Me.gpbNotifiche.Controls.Add(Me.CheckBox7)
        Me.gpbNotifiche.Controls.Add(Me.CheckBox8)
        Me.gpbNotifiche.Controls.Add(Me.CheckBox9)
        Me.gpbNotifiche.Controls.Add(Me.CheckBox10)
        Me.gpbNotifiche.Controls.Add(Me.CheckBox5)
        Me.gpbNotifiche.Controls.Add(Me.chkInvioAllarmeQPIWSAbilitato_54_Triangolo)
        Me.gpbNotifiche.Controls.Add(Me.CheckBox3)
        Me.gpbNotifiche.Controls.Add(Me.chkInvioAllarmeQPIWSAbilitato_51_Triangolo)
        Me.gpbNotifiche.Controls.Add(Me.chkInvioAllarmeQPIWSAbilitato_50_Triangolo)
        Me.gpbNotifiche.Controls.Add(Me.PictureBox2)
        Me.gpbNotifiche.Controls.Add(Me.PictureBox3)
        Me.gpbNotifiche.Controls.Add(Me.PictureBox1)
        Me.gpbNotifiche.Controls.Add(Me.pctSogliaC_Abilitata)
        Me.gpbNotifiche.Controls.Add(Me.chkInvioAllarmeQPIWSAbilitato_52_Triangolo)
        Me.gpbNotifiche.Controls.Add(Me.chkInvioAllarmeQPIWSAbilitato_6_Triangolo)
        Me.gpbNotifiche.Controls.Add(Me.GroupBox2)
        Me.gpbNotifiche.Controls.Add(Me.GroupBox1)
        Me.gpbNotifiche.Controls.Add(Me.txtAllarmeQPIWS_54_SogliaBatteria)
        Me.gpbNotifiche.Controls.Add(Me.chkInvioAllarmeQPIWSAbilitato_99)
        Me.gpbNotifiche.Controls.Add(Me.chkInvioAllarmeQPIWSAbilitato_54)
        Me.gpbNotifiche.Controls.Add(Me.chkInvioAllarmeQPIWSAbilitato_53)
        Me.gpbNotifiche.Controls.Add(Me.chkInvioAllarmeQPIWSAbilitato_52)
        Me.gpbNotifiche.Controls.Add(Me.chkInvioAllarmeQPIWSAbilitato_50)
        Me.gpbNotifiche.Controls.Add(Me.chkInvioAllarmeQPIWSAbilitato_17)
        Me.gpbNotifiche.Controls.Add(Me.chkInvioAllarmeQPIWSAbilitato_13)
        Me.gpbNotifiche.Controls.Add(Me.chkInvioAllarmeQPIWSAbilitato_12)
        Me.gpbNotifiche.Controls.Add(Me.chkInvioAllarmeQPIWSAbilitato_11)
        Me.gpbNotifiche.Controls.Add(Me.chkInvioAllarmeQPIWSAbilitato_10)
        Me.gpbNotifiche.Controls.Add(Me.chkInvioAllarmeQPIWSAbilitato_2)
        Me.gpbNotifiche.Controls.Add(Me.chkInvioAllarmeQPIWSAbilitato_51)
        Me.gpbNotifiche.Controls.Add(Me.chkInvioAllarmeQPIWSAbilitato_6)
        Me.gpbNotifiche.Controls.Add(Me.ShapeContainer1)
        resources.ApplyResources(Me.gpbNotifiche, "gpbNotifiche")
        Me.gpbNotifiche.ForeColor = System.Drawing.Color.Navy
        Me.gpbNotifiche.Name = "gpbNotifiche"
        Me.gpbNotifiche.TabStop = False
        '
        'CheckBox1
        '
        resources.ApplyResources(Me.CheckBox1, "CheckBox1")
        Me.CheckBox1.ForeColor = System.Drawing.Color.Navy
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'chkInvioAllarmeQPIWSAbilitato_55
        '
        resources.ApplyResources(Me.chkInvioAllarmeQPIWSAbilitato_55, "chkInvioAllarmeQPIWSAbilitato_55")
        Me.chkInvioAllarmeQPIWSAbilitato_55.ForeColor = System.Drawing.Color.Navy
        Me.chkInvioAllarmeQPIWSAbilitato_55.Name = "chkInvioAllarmeQPIWSAbilitato_55"
        Me.chkInvioAllarmeQPIWSAbilitato_55.UseVisualStyleBackColor = True
        '
        'PictureBox8
        '
        resources.ApplyResources(Me.PictureBox8, "PictureBox8")
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.TabStop = False
        '
        'PictureBox7
        '
        resources.ApplyResources(Me.PictureBox7, "PictureBox7")
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.TabStop = False
        '
        'CheckBox11
        '
        resources.ApplyResources(Me.CheckBox11, "CheckBox11")
        Me.CheckBox11.Checked = True
        Me.CheckBox11.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox11.ForeColor = System.Drawing.Color.Navy
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        resources.ApplyResources(Me.CheckBox6, "CheckBox6")
        Me.CheckBox6.Checked = True
        Me.CheckBox6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox6.ForeColor = System.Drawing.Color.Navy
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        resources.ApplyResources(Me.CheckBox7, "CheckBox7")
        Me.CheckBox7.Checked = True
        Me.CheckBox7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox7.ForeColor = System.Drawing.Color.Navy
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox8
        '
        resources.ApplyResources(Me.CheckBox8, "CheckBox8")
        Me.CheckBox8.Checked = True
        Me.CheckBox8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox8.ForeColor = System.Drawing.Color.Navy
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'CheckBox9
        '
        resources.ApplyResources(Me.CheckBox9, "CheckBox9")
        Me.CheckBox9.Checked = True
        Me.CheckBox9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox9.ForeColor = System.Drawing.Color.Navy
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'CheckBox10
        '
        resources.ApplyResources(Me.CheckBox10, "CheckBox10")
        Me.CheckBox10.Checked = True
        Me.CheckBox10.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox10.ForeColor = System.Drawing.Color.Navy
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        resources.ApplyResources(Me.CheckBox5, "CheckBox5")
        Me.CheckBox5.ForeColor = System.Drawing.Color.Navy
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'chkInvioAllarmeQPIWSAbilitato_54_Triangolo
        '
        resources.ApplyResources(Me.chkInvioAllarmeQPIWSAbilitato_54_Triangolo, "chkInvioAllarmeQPIWSAbilitato_54_Triangolo")
        Me.chkInvioAllarmeQPIWSAbilitato_54_Triangolo.ForeColor = System.Drawing.Color.Navy
        Me.chkInvioAllarmeQPIWSAbilitato_54_Triangolo.Name = "chkInvioAllarmeQPIWSAbilitato_54_Triangolo"
        Me.chkInvioAllarmeQPIWSAbilitato_54_Triangolo.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        resources.ApplyResources(Me.CheckBox3, "CheckBox3")
        Me.CheckBox3.ForeColor = System.Drawing.Color.Navy
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'chkInvioAllarmeQPIWSAbilitato_51_Triangolo
        '
        resources.ApplyResources(Me.chkInvioAllarmeQPIWSAbilitato_51_Triangolo, "chkInvioAllarmeQPIWSAbilitato_51_Triangolo")
        Me.chkInvioAllarmeQPIWSAbilitato_51_Triangolo.ForeColor = System.Drawing.Color.Navy
        Me.chkInvioAllarmeQPIWSAbilitato_51_Triangolo.Name = "chkInvioAllarmeQPIWSAbilitato_51_Triangolo"
        Me.chkInvioAllarmeQPIWSAbilitato_51_Triangolo.UseVisualStyleBackColor = True
        '
        'chkInvioAllarmeQPIWSAbilitato_50_Triangolo
        '
        resources.ApplyResources(Me.chkInvioAllarmeQPIWSAbilitato_50_Triangolo, "chkInvioAllarmeQPIWSAbilitato_50_Triangolo")
        Me.chkInvioAllarmeQPIWSAbilitato_50_Triangolo.ForeColor = System.Drawing.Color.Navy
        Me.chkInvioAllarmeQPIWSAbilitato_50_Triangolo.Name = "chkInvioAllarmeQPIWSAbilitato_50_Triangolo"
        Me.chkInvioAllarmeQPIWSAbilitato_50_Triangolo.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        resources.ApplyResources(Me.PictureBox2, "PictureBox2")
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        resources.ApplyResources(Me.PictureBox3, "PictureBox3")
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.TabStop = False
        '
        'PictureBox1
        '
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'pctSogliaC_Abilitata
        '
        resources.ApplyResources(Me.pctSogliaC_Abilitata, "pctSogliaC_Abilitata")
        Me.pctSogliaC_Abilitata.Name = "pctSogliaC_Abilitata"
        Me.pctSogliaC_Abilitata.TabStop = False
        '
        'chkInvioAllarmeQPIWSAbilitato_52_Triangolo
        '
        resources.ApplyResources(Me.chkInvioAllarmeQPIWSAbilitato_52_Triangolo, "chkInvioAllarmeQPIWSAbilitato_52_Triangolo")
        Me.chkInvioAllarmeQPIWSAbilitato_52_Triangolo.ForeColor = System.Drawing.Color.Navy
        Me.chkInvioAllarmeQPIWSAbilitato_52_Triangolo.Name = "chkInvioAllarmeQPIWSAbilitato_52_Triangolo"
        Me.chkInvioAllarmeQPIWSAbilitato_52_Triangolo.UseVisualStyleBackColor = True
        '
        'chkInvioAllarmeQPIWSAbilitato_6_Triangolo
        '
        resources.ApplyResources(Me.chkInvioAllarmeQPIWSAbilitato_6_Triangolo, "chkInvioAllarmeQPIWSAbilitato_6_Triangolo")
        Me.chkInvioAllarmeQPIWSAbilitato_6_Triangolo.ForeColor = System.Drawing.Color.Navy
        Me.chkInvioAllarmeQPIWSAbilitato_6_Triangolo.Name = "chkInvioAllarmeQPIWSAbilitato_6_Triangolo"
        Me.chkInvioAllarmeQPIWSAbilitato_6_Triangolo.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.PictureBox5)
        Me.GroupBox2.Controls.Add(Me.cmdTestInvioNotificaApp)
        Me.GroupBox2.Controls.Add(Me.chkAllarmeQPIWS_Luciapp)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'PictureBox5
        '
        resources.ApplyResources(Me.PictureBox5, "PictureBox5")
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.TabStop = False
        '
        'cmdTestInvioNotificaApp
        '
        resources.ApplyResources(Me.cmdTestInvioNotificaApp, "cmdTestInvioNotificaApp")
        Me.cmdTestInvioNotificaApp.Name = "cmdTestInvioNotificaApp"
        Me.cmdTestInvioNotificaApp.UseVisualStyleBackColor = True
        '
        'chkAllarmeQPIWS_Luciapp
        '
        resources.ApplyResources(Me.chkAllarmeQPIWS_Luciapp, "chkAllarmeQPIWS_Luciapp")
        Me.chkAllarmeQPIWS_Luciapp.ForeColor = System.Drawing.Color.Navy
        Me.chkAllarmeQPIWS_Luciapp.Name = "chkAllarmeQPIWS_Luciapp"
        Me.chkAllarmeQPIWS_Luciapp.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmdTestInvioNotificaMail)
        Me.GroupBox1.Controls.Add(Me.chkAllarmeQPIWS_Email)
        Me.GroupBox1.Controls.Add(Me.txtMailNormale)
        Me.GroupBox1.Controls.Add(Me.Label11)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'cmdTestInvioNotificaMail
        '
        resources.ApplyResources(Me.cmdTestInvioNotificaMail, "cmdTestInvioNotificaMail")
        Me.cmdTestInvioNotificaMail.Name = "cmdTestInvioNotificaMail"
        Me.cmdTestInvioNotificaMail.UseVisualStyleBackColor = True
        '
        'chkAllarmeQPIWS_Email
        '
        resources.ApplyResources(Me.chkAllarmeQPIWS_Email, "chkAllarmeQPIWS_Email")
        Me.chkAllarmeQPIWS_Email.ForeColor = System.Drawing.Color.Navy
        Me.chkAllarmeQPIWS_Email.Name = "chkAllarmeQPIWS_Email"
        Me.chkAllarmeQPIWS_Email.UseVisualStyleBackColor = True
        '
        'txtMailNormale
        '
        resources.ApplyResources(Me.txtMailNormale, "txtMailNormale")
        Me.txtMailNormale.Name = "txtMailNormale"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        '
        'txtAllarmeQPIWS_54_SogliaBatteria
        '
        resources.ApplyResources(Me.txtAllarmeQPIWS_54_SogliaBatteria, "txtAllarmeQPIWS_54_SogliaBatteria")
        Me.txtAllarmeQPIWS_54_SogliaBatteria.Name = "txtAllarmeQPIWS_54_SogliaBatteria"
        '
        'chkInvioAllarmeQPIWSAbilitato_99
        '
        resources.ApplyResources(Me.chkInvioAllarmeQPIWSAbilitato_99, "chkInvioAllarmeQPIWSAbilitato_99")
        Me.chkInvioAllarmeQPIWSAbilitato_99.ForeColor = System.Drawing.Color.Navy
        Me.chkInvioAllarmeQPIWSAbilitato_99.Name = "chkInvioAllarmeQPIWSAbilitato_99"
        Me.chkInvioAllarmeQPIWSAbilitato_99.UseVisualStyleBackColor = True
        '
        'chkInvioAllarmeQPIWSAbilitato_54
        '
        resources.ApplyResources(Me.chkInvioAllarmeQPIWSAbilitato_54, "chkInvioAllarmeQPIWSAbilitato_54")
        Me.chkInvioAllarmeQPIWSAbilitato_54.ForeColor = System.Drawing.Color.Navy
        Me.chkInvioAllarmeQPIWSAbilitato_54.Name = "chkInvioAllarmeQPIWSAbilitato_54"
        Me.chkInvioAllarmeQPIWSAbilitato_54.UseVisualStyleBackColor = True
        '
        'chkInvioAllarmeQPIWSAbilitato_53
        '
        resources.ApplyResources(Me.chkInvioAllarmeQPIWSAbilitato_53, "chkInvioAllarmeQPIWSAbilitato_53")
        Me.chkInvioAllarmeQPIWSAbilitato_53.ForeColor = System.Drawing.Color.Navy
        Me.chkInvioAllarmeQPIWSAbilitato_53.Name = "chkInvioAllarmeQPIWSAbilitato_53"
        Me.chkInvioAllarmeQPIWSAbilitato_53.UseVisualStyleBackColor = True
        '
        'chkInvioAllarmeQPIWSAbilitato_52
        '
        resources.ApplyResources(Me.chkInvioAllarmeQPIWSAbilitato_52, "chkInvioAllarmeQPIWSAbilitato_52")
        Me.chkInvioAllarmeQPIWSAbilitato_52.ForeColor = System.Drawing.Color.Navy
        Me.chkInvioAllarmeQPIWSAbilitato_52.Name = "chkInvioAllarmeQPIWSAbilitato_52"
        Me.chkInvioAllarmeQPIWSAbilitato_52.UseVisualStyleBackColor = True
        '
        'chkInvioAllarmeQPIWSAbilitato_50
        '
        resources.ApplyResources(Me.chkInvioAllarmeQPIWSAbilitato_50, "chkInvioAllarmeQPIWSAbilitato_50")
        Me.chkInvioAllarmeQPIWSAbilitato_50.ForeColor = System.Drawing.Color.Navy
        Me.chkInvioAllarmeQPIWSAbilitato_50.Name = "chkInvioAllarmeQPIWSAbilitato_50"
        Me.chkInvioAllarmeQPIWSAbilitato_50.UseVisualStyleBackColor = True
        '
        'chkInvioAllarmeQPIWSAbilitato_17
        '
        resources.ApplyResources(Me.chkInvioAllarmeQPIWSAbilitato_17, "chkInvioAllarmeQPIWSAbilitato_17")
        Me.chkInvioAllarmeQPIWSAbilitato_17.ForeColor = System.Drawing.Color.Navy
        Me.chkInvioAllarmeQPIWSAbilitato_17.Name = "chkInvioAllarmeQPIWSAbilitato_17"
        Me.chkInvioAllarmeQPIWSAbilitato_17.UseVisualStyleBackColor = True
        '
        'chkInvioAllarmeQPIWSAbilitato_13
        '
        resources.ApplyResources(Me.chkInvioAllarmeQPIWSAbilitato_13, "chkInvioAllarmeQPIWSAbilitato_13")
        Me.chkInvioAllarmeQPIWSAbilitato_13.ForeColor = System.Drawing.Color.Navy
        Me.chkInvioAllarmeQPIWSAbilitato_13.Name = "chkInvioAllarmeQPIWSAbilitato_13"
        Me.chkInvioAllarmeQPIWSAbilitato_13.UseVisualStyleBackColor = True
        '
        'chkInvioAllarmeQPIWSAbilitato_12
        '
        resources.ApplyResources(Me.chkInvioAllarmeQPIWSAbilitato_12, "chkInvioAllarmeQPIWSAbilitato_12")
        Me.chkInvioAllarmeQPIWSAbilitato_12.ForeColor = System.Drawing.Color.Navy
        Me.chkInvioAllarmeQPIWSAbilitato_12.Name = "chkInvioAllarmeQPIWSAbilitato_12"
        Me.chkInvioAllarmeQPIWSAbilitato_12.UseVisualStyleBackColor = True
        '
        'chkInvioAllarmeQPIWSAbilitato_11
        '
        resources.ApplyResources(Me.chkInvioAllarmeQPIWSAbilitato_11, "chkInvioAllarmeQPIWSAbilitato_11")
        Me.chkInvioAllarmeQPIWSAbilitato_11.ForeColor = System.Drawing.Color.Navy
        Me.chkInvioAllarmeQPIWSAbilitato_11.Name = "chkInvioAllarmeQPIWSAbilitato_11"
        Me.chkInvioAllarmeQPIWSAbilitato_11.UseVisualStyleBackColor = True
        '
        'chkInvioAllarmeQPIWSAbilitato_10
        '
        resources.ApplyResources(Me.chkInvioAllarmeQPIWSAbilitato_10, "chkInvioAllarmeQPIWSAbilitato_10")
        Me.chkInvioAllarmeQPIWSAbilitato_10.ForeColor = System.Drawing.Color.Navy
        Me.chkInvioAllarmeQPIWSAbilitato_10.Name = "chkInvioAllarmeQPIWSAbilitato_10"
        Me.chkInvioAllarmeQPIWSAbilitato_10.UseVisualStyleBackColor = True
        '
        'ShapeContainer1
        '
        resources.ApplyResources(Me.ShapeContainer1, "ShapeContainer1")
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape4, Me.LineShape3, Me.LineShape1, Me.LineShape2})
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape4
        '
        resources.ApplyResources(Me.LineShape4, "LineShape4")
        Me.LineShape4.Name = "LineShape4"
        '
        'LineShape3
        '
        resources.ApplyResources(Me.LineShape3, "LineShape3")
        Me.LineShape3.Name = "LineShape3"
        '
        'LineShape1
        '
        resources.ApplyResources(Me.LineShape1, "LineShape1")
        Me.LineShape1.Name = "LineShape1"
        '
        'LineShape2
        '
        resources.ApplyResources(Me.LineShape2, "LineShape2")
        Me.LineShape2.Name = "LineShape2"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'cmdSalvaConfigurazioneNotifiche
        '
        resources.ApplyResources(Me.cmdSalvaConfigurazioneNotifiche, "cmdSalvaConfigurazioneNotifiche")
        Me.cmdSalvaConfigurazioneNotifiche.Name = "cmdSalvaConfigurazioneNotifiche"
        Me.cmdSalvaConfigurazioneNotifiche.UseVisualStyleBackColor = True
        '
        'PictureBox4
        '
        resources.ApplyResources(Me.PictureBox4, "PictureBox4")
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.TabStop = False
        '
        'PictureBox6
        '
        resources.ApplyResources(Me.PictureBox6, "PictureBox6")
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.TabStop = False
        '
        'frmNotifiche
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.LightBlue
        resources.ApplyResources(Me, "$this")
        Me.ControlBox = False
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdSalvaConfigurazioneNotifiche)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.gpbNotifiche)
        Me.Controls.Add(Me.cmdDaNotificheASetup)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "frmNotifiche"
        Me.gpbNotifiche.ResumeLayout(False)
        Me.gpbNotifiche.PerformLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctSogliaC_Abilitata, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdDaNotificheASetup As System.Windows.Forms.Button
    Friend WithEvents chkInvioAllarmeQPIWSAbilitato_2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkInvioAllarmeQPIWSAbilitato_6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkInvioAllarmeQPIWSAbilitato_51 As System.Windows.Forms.CheckBox
    Friend WithEvents gpbNotifiche As System.Windows.Forms.GroupBox
    Friend WithEvents chkInvioAllarmeQPIWSAbilitato_50 As System.Windows.Forms.CheckBox
    Friend WithEvents chkInvioAllarmeQPIWSAbilitato_17 As System.Windows.Forms.CheckBox
    Friend WithEvents chkInvioAllarmeQPIWSAbilitato_13 As System.Windows.Forms.CheckBox
    Friend WithEvents chkInvioAllarmeQPIWSAbilitato_12 As System.Windows.Forms.CheckBox
    Friend WithEvents chkInvioAllarmeQPIWSAbilitato_11 As System.Windows.Forms.CheckBox
    Friend WithEvents chkInvioAllarmeQPIWSAbilitato_10 As System.Windows.Forms.CheckBox
    Friend WithEvents chkInvioAllarmeQPIWSAbilitato_99 As System.Windows.Forms.CheckBox
    Friend WithEvents chkInvioAllarmeQPIWSAbilitato_54 As System.Windows.Forms.CheckBox
    Friend WithEvents chkInvioAllarmeQPIWSAbilitato_53 As System.Windows.Forms.CheckBox
    Friend WithEvents chkInvioAllarmeQPIWSAbilitato_52 As System.Windows.Forms.CheckBox
    Friend WithEvents chkAllarmeQPIWS_Email As System.Windows.Forms.CheckBox
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Private WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents chkAllarmeQPIWS_Luciapp As System.Windows.Forms.CheckBox
    Friend WithEvents cmdTestInvioNotificaApp As System.Windows.Forms.Button
    Friend WithEvents txtAllarmeQPIWS_54_SogliaBatteria As System.Windows.Forms.TextBox
    Friend WithEvents cmdTestInvioNotificaMail As System.Windows.Forms.Button
    Friend WithEvents txtMailNormale As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Private WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents cmdSalvaConfigurazioneNotifiche As System.Windows.Forms.Button
    Friend WithEvents chkInvioAllarmeQPIWSAbilitato_6_Triangolo As System.Windows.Forms.CheckBox
    Friend WithEvents chkInvioAllarmeQPIWSAbilitato_52_Triangolo As System.Windows.Forms.CheckBox
    Private WithEvents LineShape3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents pctSogliaC_Abilitata As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkInvioAllarmeQPIWSAbilitato_54_Triangolo As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkInvioAllarmeQPIWSAbilitato_51_Triangolo As System.Windows.Forms.CheckBox
    Friend WithEvents chkInvioAllarmeQPIWSAbilitato_50_Triangolo As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Private WithEvents LineShape4 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkInvioAllarmeQPIWSAbilitato_55 As System.Windows.Forms.CheckBox
End Class
