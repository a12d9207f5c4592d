' Shows the equalization settings held in shared QBEQI variables and lets the user pick how
' equalization is managed, saving that choice to the SQLite configuration database. Load labels
' the controls, turns every field into a read-only text box, fills the combos and sets the shared
' GiroDiEsegui to 99. External code then calls VISUALIZZA_INFO_QBEQI to fill the fields. The two
' checkboxes set a write command and set GiroDiEsegui to 100. Closing the form stores EqGestione
' and re-enables frmSetup.
Imports Finisar.SQLite

Public Class frmEQ

    Private Sub frmEQ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblAttenderePrego.Visible = True
        lblErrore.Visible = False
        gpbContenitoreEQ.Visible = False

        Width = 350
        Height = 540

        CenterToParent()

        Text = VersioneCompleta & " - " & EticEQ(1)

        ETICHETTE_EQ()

        RESET_COMBO_E_TEXT_QBEQI()

        POPOLA_COMBO_QBEQI()

        lblEqUltimaFatta.Text = EqUltimaFatta

        lblGo.Visible = False
        txtQBEQI.Visible = False

        ' The previous GiroDiEsegui is kept before 99 is assigned; the checkbox handlers later
        ' change it to 100, so this shared value is read outside the form.
        GiroDiEseguiMemorizzato = GiroDiEsegui
        GiroDiEsegui = 99

        ' A value of 0 selects the inverter option; any other value selects the other option.
        If EqGestione = 0 Then
            rdbEqGestioneInverter.Checked = True
            rdbEqGestioneMivobex.Checked = False
        Else
            rdbEqGestioneInverter.Checked = False
            rdbEqGestioneMivobex.Checked = True
        End If

    End Sub
    Public Sub VISUALIZZA_INFO_QBEQI()

        txtQBEQI.Text = TuttoQBEQI

        ' On the error route the error label is shown and the method returns without clearing
        ' ProvenienzaRoutine.
        If ProvenienzaRoutine = "QBEQI_CHECK_ERROR" Then
            lblErrore.Visible = True
            MsgBox("ERRORE QBEQI")
            Exit Sub
        End If

        ' While ProvenienzaRoutine holds this value, both CheckedChanged handlers return at once,
        ' so setting CheckState below sends no command. The value is cleared only after every
        ' control is filled.
        If ProvenienzaRoutine = "QBEQI_POPOLA_FORM" Then

            ' CVS fills only the first checkbox and field 2 in a group box 85 high. CVSEQ fills
            ' all fields in a group box 285 high. Any other type leaves the group hidden, but the
            ' flags are still reset.
            If TipoDiEQ = "CVS" Then
                gpbContenitoreEQ.Text = " SENZA EQUALIZZAZIONE "
                gpbContenitoreEQ.Visible = True
                gpbContenitoreEQ.Height = 85

                ' The integer maps onto CheckState: 0 is unchecked, 1 is checked and 2 is
                ' indeterminate.
                chkQBEQI_1.CheckState = QBEQI_1
                txtQBEQI_2.Text = QBEQI_2

            End If

            If TipoDiEQ = "CVSEQ" Then
                gpbContenitoreEQ.Visible = True
                gpbContenitoreEQ.Height = 285

                chkQBEQI_1.CheckState = QBEQI_1
                chkQBEQI_1.ForeColor = BluScuro
                txtQBEQI_2.Text = QBEQI_2
                txtQBEQI_3.Text = QBEQI_3
                txtQBEQI_4.Text = QBEQI_4
                txtQBEQI_5.Text = QBEQI_5
                txtQBEQI_6.Text = QBEQI_6
                txtQBEQI_7.Text = QBEQI_7
                txtQBEQI_8.Text = QBEQI_8
                chkQBEQI_9.CheckState = QBEQI_9
                chkQBEQI_9.ForeColor = BluScuro


                txtQBEQI_10.Text = QBEQI_10
            End If

            Var_QBEQI_Disponibili = False
            lblAttenderePrego.Visible = False
            lblErrore.Visible = False
            ProvenienzaRoutine = String.Empty
        End If

    End Sub
    ''' <summary>
    ''' Runs on CheckedChanged. It turns the label red and stores PBEQE1 or PBEQE0 for the code that
    ''' reads GiroDiEsegui.
    ''' </summary>
    Private Sub chkQBEQI_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkQBEQI_1.CheckedChanged
        If ProvenienzaRoutine = "QBEQI_POPOLA_FORM" Then Exit Sub

        ACCENDI_MESSAGGIO_ATTESA_QBEQI()

        cmdTornaSetupDaEQ.Focus()
        chkQBEQI_1.ForeColor = Rosso
        chkQBEQI_1.Refresh()

        Provenienza = "EQ"
        ProvenienzaRoutine = "EQ_GO"

        ' Only a CheckState of 1 (checked) gives the 1 command; unchecked or indeterminate gives
        ' 0.
        If chkQBEQI_1.CheckState = 1 Then
            ComandoScritturaQBEQI = "PBEQE1"
        Else
            ComandoScritturaQBEQI = "PBEQE0"
        End If

        GiroDiEsegui = 100
        Me.Enabled = True

    End Sub
    ''' <summary>
    ''' Same sequence as the first checkbox, but it builds PBEQA1 or PBEQA0.
    ''' </summary>
    Private Sub chkQBEQI_9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkQBEQI_9.CheckedChanged
        If ProvenienzaRoutine = "QBEQI_POPOLA_FORM" Then Exit Sub

        ACCENDI_MESSAGGIO_ATTESA_QBEQI()

        cmdTornaSetupDaEQ.Focus()
        chkQBEQI_9.ForeColor = Rosso
        chkQBEQI_9.Refresh()

        Provenienza = "EQ"
        ProvenienzaRoutine = "EQ_GO"

        If chkQBEQI_9.CheckState = 1 Then
            ComandoScritturaQBEQI = "PBEQA1"
        Else
            ComandoScritturaQBEQI = "PBEQA0"
        End If

        GiroDiEsegui = 100
        Me.Enabled = True

    End Sub
    Private Sub txtQBEQI_PREMUTO(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtQBEQI_2.Click, txtQBEQI_2.Click, txtQBEQI_3.Click, txtQBEQI_4.Click, txtQBEQI_5.Click, txtQBEQI_8.Click, txtQBEQI_7.Click, txtQBEQI_6.Click
        Dim numLetto As String
        Dim intProvenienza As Integer

    End Sub

    ''' <summary>
    ''' Hides every combo and shows its matching text box as read-only. Field 10 and its label
    ''' appear only when QBEQI_Lungo is 1.
    ''' </summary>
    Public Sub RESET_COMBO_E_TEXT_QBEQI()
        cmbQBEQI_2.Visible = False
        txtQBEQI_2.Visible = True
        txtQBEQI_2.ReadOnly = True

        cmbQBEQI_3.Visible = False
        txtQBEQI_3.Visible = True
        txtQBEQI_3.ReadOnly = True

        cmbQBEQI_4.Visible = False
        txtQBEQI_4.Visible = True
        txtQBEQI_4.ReadOnly = True

        cmbQBEQI_5.Visible = False
        txtQBEQI_5.Visible = True
        txtQBEQI_5.ReadOnly = True

        cmbQBEQI_6.Visible = False
        txtQBEQI_6.Visible = True
        txtQBEQI_6.ReadOnly = True

        cmbQBEQI_7.Visible = False
        txtQBEQI_7.Visible = True
        txtQBEQI_7.ReadOnly = True

        cmbQBEQI_8.Visible = False
        txtQBEQI_8.Visible = True
        txtQBEQI_8.ReadOnly = True

        If QBEQI_Lungo = 1 Then
            lblQBEQI_10.Visible = True
            txtQBEQI_10.Visible = True
            txtQBEQI_10.ReadOnly = True
        Else
            lblQBEQI_10.Visible = False
            txtQBEQI_10.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' EqGestione is written before frmSetup is enabled again and this form closes.
    ''' </summary>
    Private Sub btnSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTornaSetupDaEQ.Click
        REGISTRA_EQ_GESTIONE()
        frmSetup.Opacity = 1.0
        frmSetup.Enabled = True
        Provenienza = ""
        Me.Close()
    End Sub
    ''' <summary>
    ''' A reader on row 1 is opened and closed at once. The same command is then reused to update
    ''' EqGestione on row 1, with the integer joined into the SQL text. A failure in Open is raised
    ''' to the caller. Errors in the update appear in a message box, and the connection is closed in
    ''' Finally.
    ''' </summary>
    Public Sub REGISTRA_EQ_GESTIONE()
        SQ_CON_CONF = New SQLiteConnection(File_DB_CONF)
        SQ_CON_CONF.Open()

        SQ_CMD_CONF = New SQLiteCommand("SELECT EqGestione FROM CONF" & " WHERE Id = 1", SQ_CON_CONF)

        SQ_READ_CONF = SQ_CMD_CONF.ExecuteReader
        SQ_READ_CONF.Close()

        Try
            SQ_CMD_CONF.CommandText = "UPDATE CONF SET "

            SQ_CMD_CONF.CommandText &= "EqGestione = " & EqGestione & " "

            SQ_CMD_CONF.CommandText &= "WHERE Id = 1; "

            SQ_CMD_CONF.ExecuteNonQuery()

        Catch ex As Exception
            MessageBox.Show("Errore su scrittura EqGestione" & vbCrLf & Now & vbCrLf & ex.Message)
        Finally
            If Not IsNothing(SQ_CON_CONF) Then SQ_CON_CONF.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Accepts a number of up to three characters between 0 and 900, then moves the last digit down
    ''' to 0 or 5.
    ''' </summary>
    Private Sub txtEQ_Time_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEQ_Time.LostFocus
        Dim strTime As String
        Dim numUltimo As Integer

        numUltimo = Val(txtEQ_Time.Text.Substring(txtEQ_Time.Text.Length - 1))
        If Not IsNumeric(txtEQ_Time.Text) Then
            MsgBox(EticImpianto(7))
            txtEQ_Time.Text = ""
            txtEQ_Time.Focus()
            Exit Sub
        End If
        If txtEQ_Time.Text.Length > 3 Then
            MsgBox(EticEQ(2))
            txtEQ_Time.Text = ""
            txtEQ_Time.Focus()
            Exit Sub
        End If
        If (CInt(txtEQ_Time.Text) > 900) Or (CInt(txtEQ_Time.Text) < 0) Then
            MsgBox(EticEQ(2))
            txtEQ_Time.Text = ""
            txtEQ_Time.Focus()
            Exit Sub
        End If
        If txtEQ_Time.Text = "" Then
            txtEQ_Time.Focus()
        End If
        ' The condition is true when the last digit is neither 5 nor 0. Digits 1 to 4 become 0 and
        ' 6 to 9 become 5. For example, 123 becomes 120 and 127 becomes 125, and the user is told
        ' the new value.
        If Not (numUltimo = 5) And (numUltimo <> 0) Then
            strTime = txtEQ_Time.Text.Substring(0, (txtEQ_Time.Text.Length - 1))
            If numUltimo < 5 Then
                txtEQ_Time.Text = strTime & "0"
            Else
                txtEQ_Time.Text = strTime & "5"
            End If
            MsgBox(EticEQ(3) & " " & txtEQ_Time.Text)
        End If
    End Sub


    ''' <summary>
    ''' The countdown number is always 5. Refresh repaints the label before the calling handler goes
    ''' on.
    ''' </summary>
    Public Sub ACCENDI_MESSAGGIO_ATTESA_QBEQI()
        Dim conteggio As Integer = 5
        lblErrore.BackColor = ViolettoLavanda
        lblErrore.ForeColor = Rosso
        lblErrore.Text = EticParam(32) & conteggio & EticParam(33)
        lblErrore.Visible = True
        lblErrore.Refresh()
    End Sub
    ''' <summary>
    ''' cmbQBEQI_2 gets 5 to 900 in steps of 5 (180 items) and cmbQBEQI_3 gets 1 to 90.
    ''' </summary>
    Public Sub POPOLA_COMBO_QBEQI()
        Dim intCont As Integer

        intCont = 5
        Do While intCont <= 900
            cmbQBEQI_2.Items.Add(Str(intCont))
            intCont = intCont + 5
        Loop

        ' Empty or zero text is replaced by 5, so that default gives index 0.
        If Val(txtQBEQI_2.Text) = 0 Then
            txtQBEQI_2.Text = Str(5)
        End If

        cmbQBEQI_2.SelectedIndex = Val(txtQBEQI_2.Text) - 5
        cmbQBEQI_2.Visible = False

        intCont = 1
        Do While intCont <= 90
            cmbQBEQI_3.Items.Add(Str(intCont))
            intCont = intCont + 1
        Loop
        cmbQBEQI_2.SelectedIndex = Val(txtQBEQI_2.Text) - 5
        cmbQBEQI_2.Visible = False

        ' The loop adds 0.1 at a time from 48 up to a bound of 64.1. Floating-point drift decides
        ' whether the last entry is 64.0 or 64.1. Each value is formatted with one decimal under
        ' en-US, so the separator is a dot.
        Dim tensioneEq As Double
        tensioneEq = 48
        Do While tensioneEq <= 64.1
            cmbQBEQI_6.Items.Add(tensioneEq.ToString("F1", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
            tensioneEq = tensioneEq + 0.1
        Loop
        cmbQBEQI_2.SelectedIndex = Val(txtQBEQI_2.Text) - 5
        cmbQBEQI_2.Visible = False

    End Sub

    ''' <summary>
    ''' Control captions come from the EticEQ, EticMess entries; the two group box titles are padded
    ''' and set in upper case.
    ''' </summary>
    Public Sub ETICHETTE_EQ()
        chkQBEQI_1.Text = EticEQ(11)
        lblQBEQI_2.Text = EticEQ(12)
        lblQBEQI_3.Text = EticEQ(13)
        lblQBEQI_4.Text = EticEQ(14)
        lblQBEQI_5.Text = EticEQ(15)
        lblQBEQI_6.Text = EticEQ(16)
        lblQBEQI_7.Text = EticEQ(17)
        lblQBEQI_8.Text = EticEQ(18)
        chkQBEQI_9.Text = EticEQ(19)
        lblQBEQI_10.Text = EticEQ(22)
        gpbContenitoreEQ.Text = " " & EticEQ(20).ToUpper() & " "
        lblAttenderePrego.Text = EticMess(1)
        gpbEqGestione.Text = " " & EticEQ(21).ToUpper() & " "
    End Sub

    ''' <summary>
    ''' This changes only the shared value; it is saved to the database when the form is closed
    ''' through cmdTornaSetupDaEQ.
    ''' </summary>
    Private Sub rdbEqGestioneMivobex_Click(sender As Object, e As EventArgs) Handles rdbEqGestioneMivobex.Click
        EqGestione = 1
    End Sub

    Private Sub rdbEqGestioneInverter_Click(sender As Object, e As EventArgs) Handles rdbEqGestioneInverter.Click
        EqGestione = 0
    End Sub

End Class
