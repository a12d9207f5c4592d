' Shows the inverter's settings decoded from a QPIRI reply string, plus two values from a QPGS1
' reply, and lets the user change one field at a time. Clicking a field's text box hides it behind
' a combo box listing the allowed values. Clicking lblGo copies the choice back, paints the box
' red as pending, and queues the matching command through
' frmMain.NEW_PREPARA_INVIO_DATI_A_INVERTER. The reply goes to
' DECODIFICA_A_COSA_SI_RIFERISCE_IL_TESTO_QPIRI_PER_PARAMVOLT: an ACK leads to a pause and a fresh
' QPIRI request whose reply redraws the boxes, while a NAK puts back the text saved before the
' change. The arrays cmbQPIRI and txtQPIRI, indexed by field number, plus ProvenienzaCombo and
' TestoQPIRI_PrimaDelCambio carry state between these steps; RESET_COMBO_E_TEXT sets the last two
' on each click, before lblGo can appear.
Imports System.IO.Ports
Imports System.Threading
Imports System.Management
Imports System.Globalization

Public Class frmParametriVolt

    ''' <summary>
    ''' Restores full opacity and input on frmSetup and clears Provenienza and
    ''' PassatoPerChiedereQtyRegolatori before closing this form.
    ''' </summary>
    Private Sub cmdTornaSetupDaParametriVolt_Click(sender As Object, e As EventArgs) Handles cmdTornaSetupDaParametriVolt.Click

        frmSetup.Opacity = 1
        frmSetup.Enabled = True

        Provenienza = ""
        PassatoPerChiedereQtyRegolatori = False

        Me.Close()

    End Sub

    ''' <summary>
    ''' Order matters: labels are set first, then the combo lists are built, then the wait panel is
    ''' painted, and only then are the stored QPIRI and QPGS1 strings decoded into the boxes, which
    ''' also hides the wait panel.
    ''' </summary>
    Private Sub frmPARAMETRI_VOLT_LOAD(sender As Object, e As EventArgs) Handles Me.Load

        Me.CenterToScreen()
        ' ETICHETTE_PARAMETRI_VOLT, called just below, assigns Me.Text as well, so this title is
        ' replaced by EticParam(29).
        Me.Text = VersioneCompleta & " - Setup - " & EticParam(19)
        lblGo.Visible = False
        ' Marks this form as the origin in the shared Provenienza; lblGo_Click sets the same value
        ' again and the exit button clears it.
        Provenienza = "PARAMETRI_VOLT_LOAD"
        ETICHETTE_PARAMETRI_VOLT()
        POPOLA_COMBO_PARAMETRI_VOLT()
        ATTENDERE_PREGO_VOLT()

        ' The combos built above took their initial SelectedIndex from whatever the boxes and
        ' QPIRI_ globals held before this decode; txtQPIRI_PREMUTO recomputes the selection from
        ' the decoded text on each click.
        GRAFICA_QPIRI(QPIRIperParamentriVolt)
        GRAFICA_QPGS1(QPGS1perParamentriVolt)

    End Sub

    ''' <summary>
    ''' Reads two fixed-position fields from a QPGS1 reply and shows them in the boxes for fields
    ''' 115 and 116. Substring is zero-based, so the first field is the two characters at offsets
    ''' 120-121 and the second the three at 112-114. Both are parsed with en-US, so '.' is the
    ''' decimal point. A reply shorter than 122 characters, or a non-numeric field, throws and is
    ''' reported through SCS, and both boxes keep their earlier text because they are written only
    ''' after both parses succeed.
    ''' </summary>
    Sub GRAFICA_QPGS1(TestoQpgs1 As String)

        Try

            ' Only these two slots are bound here; the other array slots are filled by
            ' GRAFICA_QPIRI or POPOLA_COMBO_PARAMETRI_VOLT.
            txtQPIRI(115) = txtQPIRI_115
            txtQPIRI(116) = txtQPIRI_116

            QPGS_1_Z = Double.Parse(TestoQpgs1.Substring(120, 2), New Globalization.CultureInfo("en-US"))
            QPGS_1_X = Double.Parse(TestoQpgs1.Substring(112, 3), New Globalization.CultureInfo("en-US"))

            txtQPIRI(115).Text = QPGS_1_Z
            txtQPIRI(116).Text = QPGS_1_X

        Catch EX1 As Exception
            SCS("GRAFICA_QPGS1 - " & EX1.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Decodes a QPIRI reply into the boxes for fields 10-19, 24 and 26, repaints them in the
    ''' normal colours, hides the wait panel and shows or hides the parallel-system controls. Mid is
    ''' one-based, so Mid(TestoQpiri, 43, 4) takes characters 43-46, for example '54.0'. List fields
    ''' map each digit to a fixed word or an EticParam label, and a digit outside the listed cases
    ''' leaves that box's earlier text. The texts of fields 18 and 19 are saved so their MouseLeave
    ''' handlers can restore them.
    ''' </summary>
    Sub GRAFICA_QPIRI(TestoQpiri As String)

        ' Binds the designer controls into the index-based arrays used by the rest of the form;
        ' POPOLA_COMBO_PARAMETRI_VOLT repeats the same binding, so either routine can run first.
        cmbQPIRI(10) = cmbQPIRI_10
        cmbQPIRI(24) = cmbQPIRI_24
        cmbQPIRI(11) = cmbQPIRI_11
        cmbQPIRI(12) = cmbQPIRI_12
        cmbQPIRI(13) = cmbQPIRI_13
        cmbQPIRI(14) = cmbQPIRI_14
        cmbQPIRI(15) = cmbQPIRI_15
        cmbQPIRI(16) = cmbQPIRI_16
        cmbQPIRI(115) = cmbQPIRI_115
        cmbQPIRI(116) = cmbQPIRI_116
        cmbQPIRI(17) = cmbQPIRI_17
        cmbQPIRI(18) = cmbQPIRI_18
        cmbQPIRI(19) = cmbQPIRI_19
        cmbQPIRI(26) = cmbQPIRI_26

        txtQPIRI(10) = txtQPIRI_10
        txtQPIRI(24) = txtQPIRI_24
        txtQPIRI(11) = txtQPIRI_11
        txtQPIRI(12) = txtQPIRI_12
        txtQPIRI(13) = txtQPIRI_13
        txtQPIRI(14) = txtQPIRI_14
        txtQPIRI(15) = txtQPIRI_15
        txtQPIRI(16) = txtQPIRI_16
        txtQPIRI(17) = txtQPIRI_17
        txtQPIRI(18) = txtQPIRI_18
        txtQPIRI(19) = txtQPIRI_19
        txtQPIRI(26) = txtQPIRI_26

        lblErrore.Visible = False

        '-------------------------------------------------------------------------------------------------
        QPIRI_10 = Mid(TestoQpiri, 43, 4)
        QPIRI_11 = Mid(TestoQpiri, 48, 4)
        QPIRI_12 = Mid(TestoQpiri, 53, 4)
        QPIRI_13 = Mid(TestoQpiri, 58, 4)
        QPIRI_14 = Mid(TestoQpiri, 63, 1)
        QPIRI_15 = Mid(TestoQpiri, 65, 2)
        QPIRI_16 = Mid(TestoQpiri, 68, 3)
        QPIRI_17 = Mid(TestoQpiri, 72, 1)
        QPIRI_18 = Mid(TestoQpiri, 74, 1)
        QPIRI_19 = Mid(TestoQpiri, 76, 1)
        QPIRI_23 = Mid(TestoQpiri, 85, 1)
        QPIRI_24 = Mid(TestoQpiri, 87, 4)
        QPIRI_26 = Mid(TestoQpiri, 94, 1)

        ' Normally only the integer part is shown, so '54.0' becomes '54'. On 24 V and 12 V
        ' systems a value whose fourth character is '5', such as '27.5', is shown whole, while
        ' '27.0' still shows as '27'.
        txtQPIRI(10).Text = QPIRI_10.Substring(0, 2)
        If ImpiantoVoltInverter = 24 Then
            If Mid(QPIRI_10, 4, 1) = "5" Then
                txtQPIRI(10).Text = QPIRI_10
            End If
        End If
        If ImpiantoVoltInverter = 12 Then
            If Mid(QPIRI_10, 4, 1) = "5" Then
                txtQPIRI(10).Text = QPIRI_10
            End If
        End If

        txtQPIRI(11).Text = QPIRI_11.Substring(0, 2)
        txtQPIRI(12).Text = QPIRI_12
        txtQPIRI(13).Text = QPIRI_13
        Select Case QPIRI_14
            Case 0
                txtQPIRI(14).Text = "AGM"
            Case 1
                txtQPIRI(14).Text = EticParam(20)
            Case 2
                txtQPIRI(14).Text = EticParam(21)
            Case 3
                txtQPIRI(14).Text = "PYLON"
        End Select
        txtQPIRI(15).Text = QPIRI_15
        txtQPIRI(16).Text = QPIRI_16
        Select Case QPIRI_17
            Case 0
                txtQPIRI(17).Text = EticParam(22)
            Case 1
                txtQPIRI(17).Text = "UPS"
        End Select
        Select Case QPIRI_18
            Case 0
                txtQPIRI(18).Text = EticParam(23)
            Case 1
                txtQPIRI(18).Text = EticParam(24)
            Case 2
                txtQPIRI(18).Text = EticParam(25)
        End Select
        Select Case QPIRI_19
            Case 0
                txtQPIRI(19).Text = "UTILITY"
            Case 1
                txtQPIRI(19).Text = EticParam(24)
            Case 2
                txtQPIRI(19).Text = EticParam(26)
            Case 3
                txtQPIRI(19).Text = EticParam(27)
        End Select
        'UTILITY
        'SOLAR
        'SBU

        QPIRI_18_diComodo = txtQPIRI(18).Text
        QPIRI_19_diComodo = txtQPIRI(19).Text

        ' Same half-volt rule as field 10. A reply value of '00.0' trims to '00' and is then shown
        ' as 'FULL', matching the last entry of combo 24.
        txtQPIRI(24).Text = QPIRI_24.Substring(0, 2)
        If ImpiantoVoltInverter = 24 Then
            If Mid(QPIRI_24, 4, 1) = "5" Then
                txtQPIRI(24).Text = QPIRI_24
            End If
        End If
        If ImpiantoVoltInverter = 12 Then
            If Mid(QPIRI_24, 4, 1) = "5" Then
                txtQPIRI(24).Text = QPIRI_24
            End If
        End If

        If txtQPIRI(24).Text = "00" Then
            txtQPIRI(24).Text = "FULL"
        End If

        Select Case QPIRI_26
            Case 0
                txtQPIRI(26).Text = "OFF"
            Case 1
                txtQPIRI(26).Text = "ON"
        End Select

        TEXT_ROSSO_O_VERDE()

        lblAttenderePrego.Visible = False
        cmdTornaSetupDaParametriVolt.Focus()
        ' State 2 is set by the ACK branch of
        ' DECODIFICA_A_COSA_SI_RIFERISCE_IL_TESTO_QPIRI_PER_PARAMVOLT after it queues a re-read.
        If RichiestaQPIRI_PerControllo_ParamVolt = 2 Then
            RichiestaQPIRI_PerControllo_ParamVolt = 0 'Cosi non ripete QPIR In maniera infinita.
        End If

        ' In a parallel system the master and slave labels and the field 116 box are shown; the
        ' field 115 box stays hidden in both branches.
        If ImpiantoParallelo = 1 Then
            lblMaster.Visible = True
            lblSlave.Visible = True
            txtQPIRI_115.Visible = False
            txtQPIRI_116.Visible = True
        Else
            lblMaster.Visible = False
            lblSlave.Visible = False
            txtQPIRI_115.Visible = False
            txtQPIRI_116.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Puts the main field boxes back to white on dark blue, which clears the red pending colour
    ''' that lblGo_Click gives the edited box. Boxes 115 and 116 are not touched.
    ''' </summary>
    Sub TEXT_ROSSO_O_VERDE()

        For i = 10 To 13
            txtQPIRI(i).BackColor = Bianco
            txtQPIRI(i).ForeColor = BluScuro
        Next

        For i = 15 To 16
            txtQPIRI(i).BackColor = Bianco
            txtQPIRI(i).ForeColor = BluScuro
        Next

        txtQPIRI(24).BackColor = Bianco
        txtQPIRI(24).ForeColor = BluScuro

        txtQPIRI(17).BackColor = Bianco
        txtQPIRI(18).BackColor = Bianco
        txtQPIRI(19).BackColor = Bianco
        txtQPIRI(14).BackColor = Bianco

        txtQPIRI(26).BackColor = Bianco

        txtQPIRI(17).ForeColor = BluScuro
        txtQPIRI(18).ForeColor = BluScuro
        txtQPIRI(19).ForeColor = BluScuro
        txtQPIRI(14).ForeColor = BluScuro

        txtQPIRI(26).ForeColor = BluScuro

    End Sub

    ''' <summary>
    ''' Queues a plain QPIRI request through the main form; the ACK path uses it to read back the
    ''' settings after a change.
    ''' </summary>
    Sub ESEGUI_QPIRI()

        frmMain.NEW_PREPARA_INVIO_DATI_A_INVERTER("QPIRI")

    End Sub

    ''' <summary>
    ''' Fills each field's combo with the values the user may pick, pre-selects one and hides it;
    ''' only txtQPIRI_PREMUTO shows a combo. Numeric ranges come from a start, stop and step per
    ''' field, narrowed for 24 V and 12 V systems, and the selection is computed as (value - start)
    ''' * multiplier. Items are only appended, never cleared, and the routine is called once from
    ''' the Load handler.
    ''' </summary>
    Sub POPOLA_COMBO_PARAMETRI_VOLT()
        '-----------------------------------------------------------------------------
        ' PBCV.0	41	PBCVnn.n(CRLF	Battery charge voltage under float mode.
        cmbQPIRI(10) = cmbQPIRI_10
        cmbQPIRI(24) = cmbQPIRI_24
        cmbQPIRI(11) = cmbQPIRI_11
        cmbQPIRI(12) = cmbQPIRI_12
        cmbQPIRI(13) = cmbQPIRI_13
        cmbQPIRI(14) = cmbQPIRI_14
        cmbQPIRI(15) = cmbQPIRI_15
        cmbQPIRI(16) = cmbQPIRI_16
        cmbQPIRI(115) = cmbQPIRI_115
        cmbQPIRI(116) = cmbQPIRI_116
        cmbQPIRI(17) = cmbQPIRI_17
        cmbQPIRI(18) = cmbQPIRI_18
        cmbQPIRI(19) = cmbQPIRI_19
        cmbQPIRI(26) = cmbQPIRI_26

        txtQPIRI(10) = txtQPIRI_10
        txtQPIRI(24) = txtQPIRI_24
        txtQPIRI(11) = txtQPIRI_11
        txtQPIRI(12) = txtQPIRI_12
        txtQPIRI(13) = txtQPIRI_13
        txtQPIRI(14) = txtQPIRI_14
        txtQPIRI(15) = txtQPIRI_15
        txtQPIRI(16) = txtQPIRI_16
        txtQPIRI(115) = txtQPIRI_115
        txtQPIRI(116) = txtQPIRI_116
        txtQPIRI(17) = txtQPIRI_17
        txtQPIRI(18) = txtQPIRI_18
        txtQPIRI(19) = txtQPIRI_19
        txtQPIRI(26) = txtQPIRI_26

        ' Sized to 116 so the arrays can be indexed directly by field number, including 115 and
        ' 116.
        Dim StepCombo(116) As Double
        Dim StartCombo(116) As Double
        Dim StopCombo(116) As Double
        Dim MoltiplicatoreCombo(116) As Double
        Dim DaScrivereNellaCombo As String

        '-----------------------------------------------------------------------------------------
        StepCombo(10) = 1
        ' The 48 V default is whole numbers from 44 to 51. At 24 V the range is 22 to 26 in steps
        ' of 0.5, and at 12 V it is 11 to 13 in steps of 0.5.
        StartCombo(10) = 44
        StopCombo(10) = 51
        If ImpiantoVoltInverter = 24 Then
            StepCombo(10) = 0.5
            StartCombo(10) = 44 / 2
            StopCombo(10) = 52 / 2
        End If
        If ImpiantoVoltInverter = 12 Then
            StepCombo(10) = 0.5
            StartCombo(10) = 44 / 4
            StopCombo(10) = 52 / 4
        End If
        MoltiplicatoreCombo(10) = 1.0
        For n = StartCombo(10) To StopCombo(10) Step StepCombo(10)
            ' Str puts a leading space before a positive number, so items read ' 44'. lblGo_Click
            ' trims that space, and Double.Parse accepts it.
            cmbQPIRI(10).Items.Add(Str(n))
        Next
        ' A blank or non-numeric box gives Val 0, so the box is set to the start value and the
        ' index below works out to 0.
        If Val(txtQPIRI(10).Text) = 0 Then
            txtQPIRI(10).Text = Str(StartCombo(10))
        End If
        ' Example: a box reading '48' on a 48 V system gives (48 - 44) * 1 = 4, the fifth item, '
        ' 48'.
        cmbQPIRI(10).SelectedIndex = (Val(txtQPIRI(10).Text) - StartCombo(10)) * MoltiplicatoreCombo(10)
        cmbQPIRI(10).Visible = False

        '-----------------------------------------------------------------------------------------
        StepCombo(24) = 1
        StartCombo(24) = 48
        StopCombo(24) = 58
        If ImpiantoVoltInverter = 24 Then
            StepCombo(24) = 0.5
            StartCombo(24) = 48 / 2
            StopCombo(24) = 58 / 2
        End If
        If ImpiantoVoltInverter = 12 Then
            StepCombo(24) = 0.5
            StartCombo(24) = 48 / 4
            StopCombo(24) = 60 / 4
        End If
        MoltiplicatoreCombo(24) = 1.0
        For n = StartCombo(24) To StopCombo(24) Step StepCombo(24)
            cmbQPIRI(24).Items.Add(Str(n))
        Next
        If Val(txtQPIRI(24).Text) = 0 Then
            txtQPIRI(24).Text = Str(StartCombo(24))
        End If
        ' 'FULL' is added after the numeric loop so the numeric items keep the indexes the formula
        ' expects; it becomes the last item.
        cmbQPIRI(24).Items.Add("FULL")
        cmbQPIRI(24).SelectedIndex = (Val(txtQPIRI(24).Text) - StartCombo(24)) * MoltiplicatoreCombo(24)
        cmbQPIRI(24).Visible = False

        '-----------------------------------------------------------------------------------------
        StepCombo(11) = 1
        StartCombo(11) = 42
        StopCombo(11) = 48
        If ImpiantoVoltInverter = 24 Then
            StartCombo(11) = 48 / 2
            StopCombo(11) = 58 / 2
        End If
        If ImpiantoVoltInverter = 12 Then
            StartCombo(11) = 48 / 4
            StopCombo(11) = 60 / 4
        End If
        MoltiplicatoreCombo(11) = 1.0
        For n = StartCombo(11) To StopCombo(11) Step StepCombo(11)
            cmbQPIRI(11).Items.Add(Str(n))
        Next
        If Val(txtQPIRI(11).Text) = 0 Then
            txtQPIRI(11).Text = Str(StartCombo(11))
        End If
        cmbQPIRI(11).SelectedIndex = (Val(txtQPIRI(11).Text) - StartCombo(11)) * MoltiplicatoreCombo(11)
        cmbQPIRI(11).Visible = False

        '-----------------------------------------------------------------------------------------
        StepCombo(12) = 0.1
        StartCombo(12) = 48
        StopCombo(12) = 58.5
        ' The 64.1 stop applies only at 48 V, because the 24 V and 12 V branches below overwrite
        ' StopCombo(12).
        If TDI_Equalizzazione = 1 Then StopCombo(12) = 64.1
        If ImpiantoVoltInverter = 24 Then
            StartCombo(12) = 48 / 2
            StopCombo(12) = 66 / 2
        End If
        If ImpiantoVoltInverter = 12 Then
            StartCombo(12) = 48 / 4
            StopCombo(12) = 64 / 4
        End If
        MoltiplicatoreCombo(12) = 10.0
        For n = StartCombo(12) To StopCombo(12) Step StepCombo(12)
            ' Adding 0.1 repeatedly leaves binary residue such as 48.300000000000004. The rounded
            ' copy, "48.3", is what goes in the list. It uses the en-US culture, so '.' is the
            ' decimal point.
            DaScrivereNellaCombo = Math.Round(n, 2).ToString(New Globalization.CultureInfo("en-US"))
            cmbQPIRI(12).Items.Add(DaScrivereNellaCombo)
        Next
        If Val(txtQPIRI(12).Text) = 0 Then
            txtQPIRI(12).Text = Str(StartCombo(12))
        End If
        ' With a step of 0.1 the multiplier is 10, so a box reading '53.5' gives (53.5 - 48) * 10
        ' = 55, which is the item '53.5'.
        cmbQPIRI(12).SelectedIndex = (Val(txtQPIRI(12).Text) - StartCombo(12)) * MoltiplicatoreCombo(12)
        cmbQPIRI(12).Visible = False

        '-----------------------------------------------------------------------------------------
        StepCombo(13) = 0.1
        StartCombo(13) = 48
        StopCombo(13) = 58.5
        If TDI_Equalizzazione = 1 Then StopCombo(13) = 64.1
        If ImpiantoVoltInverter = 24 Then
            StartCombo(13) = 48 / 2
            StopCombo(13) = 58 / 2
        End If
        If ImpiantoVoltInverter = 12 Then
            StartCombo(13) = 48 / 4
            StopCombo(13) = 60 / 4
        End If
        MoltiplicatoreCombo(13) = 10.0
        For n = StartCombo(13) To StopCombo(13) Step StepCombo(13)
            DaScrivereNellaCombo = Math.Round(n, 2).ToString(New Globalization.CultureInfo("en-US"))
            cmbQPIRI(13).Items.Add(DaScrivereNellaCombo)
        Next
        If Val(txtQPIRI(13).Text) = 0 Then
            txtQPIRI(13).Text = Str(StartCombo(13))
        End If
        cmbQPIRI(13).SelectedIndex = (Val(txtQPIRI(13).Text) - StartCombo(13)) * MoltiplicatoreCombo(13)
        cmbQPIRI(13).Visible = False

        '-----------------------------------------------------------------------------------------
        cmbQPIRI(14).Items.Add("AGM")
        cmbQPIRI(14).Items.Add(EticParam(20))
        cmbQPIRI(14).Items.Add(EticParam(21))
        ' 'PYLON' is listed only when the inverter already reports type 3, so that SelectedIndex =
        ' 3 has an item to select; otherwise three choices are offered.
        If QPIRI_14 = 3 Then
            cmbQPIRI(14).Items.Add("PYLON")
        End If
        cmbQPIRI(14).SelectedIndex = QPIRI_14
        cmbQPIRI(14).Visible = False
        cmbQPIRI(14).Top = txtQPIRI(14).Top
        cmbQPIRI(14).Left = txtQPIRI(14).Left

        '-----------------------------------------------------------------------------------------
        cmbQPIRI(15).Items.Add("2")
        cmbQPIRI(15).Items.Add("10")
        cmbQPIRI(15).Items.Add("20")
        cmbQPIRI(15).Items.Add("30")
        cmbQPIRI(15).Items.Add("40")
        cmbQPIRI(15).Items.Add("50")
        cmbQPIRI(15).Items.Add("60")
        ' The box starts on the first item, '2', until GRAFICA_QPIRI writes the decoded value.
        txtQPIRI_15.Text = cmbQPIRI_15.Items(0)
        cmbQPIRI(15).Visible = False

        '-----------------------------------------------------------------------------------------
        StepCombo(16) = 10
        StartCombo(16) = 10
        StopCombo(16) = 140
        ' Items step by 10, from 10 to 140, so the multiplier is 0.1: a box reading '30' gives (30
        ' - 10) * 0.1 = 2, which is the item '30'.
        MoltiplicatoreCombo(16) = 0.1
        For n = StartCombo(16) To StopCombo(16) Step StepCombo(16)
            DaScrivereNellaCombo = Math.Round(n, 2).ToString
            ' Each item is n's default text cut to the length of its two-decimal rounded text,
            ' which would drop a long binary tail; for these whole numbers the two texts are the
            ' same.
            cmbQPIRI(16).Items.Add(n.ToString.Substring(0, DaScrivereNellaCombo.Length))
        Next
        If Val(txtQPIRI(16).Text) = 0 Then
            txtQPIRI(16).Text = Str(StartCombo(16))
        End If
        cmbQPIRI(16).SelectedIndex = (Val(txtQPIRI(16).Text) - StartCombo(16)) * MoltiplicatoreCombo(16)
        cmbQPIRI(16).Visible = False

        '-----------------------------------------------------------------------------------------
        cmbQPIRI(115).Items.Add("2")
        cmbQPIRI(115).Items.Add("10")
        cmbQPIRI(115).Items.Add("20")
        cmbQPIRI(115).Items.Add("30")
        cmbQPIRI(115).Items.Add("40")
        cmbQPIRI(115).Items.Add("50")
        cmbQPIRI(115).Items.Add("60")
        ' The box starts on '2'; GRAFICA_QPGS1, which runs later in the Load handler, overwrites
        ' it with the decoded value.
        txtQPIRI_115.Text = cmbQPIRI_115.Items(0)
        cmbQPIRI(115).Visible = False

        '-----------------------------------------------------------------------------------------
        StepCombo(116) = 10
        StartCombo(116) = 10
        StopCombo(116) = 140
        MoltiplicatoreCombo(116) = 0.1
        For n = StartCombo(116) To StopCombo(116) Step StepCombo(116)
            DaScrivereNellaCombo = Math.Round(n, 2).ToString
            cmbQPIRI(116).Items.Add(n.ToString.Substring(0, DaScrivereNellaCombo.Length))
        Next
        If Val(txtQPIRI(116).Text) = 0 Then
            txtQPIRI(116).Text = Str(StartCombo(116))
        End If
        cmbQPIRI(116).SelectedIndex = (Val(txtQPIRI(116).Text) - StartCombo(116)) * MoltiplicatoreCombo(116)
        cmbQPIRI(116).Visible = False

        '-----------------------------------------------------------------------------------------
        '		PCP	71	PCPn(CR	Setting as a Utility-First Priority Source
        'UTILITY
        'SOLAR
        'SBU
        cmbQPIRI(17).Items.Add(EticParam(22))
        cmbQPIRI(17).Items.Add("UPS")
        cmbQPIRI(17).SelectedIndex = QPIRI_17
        cmbQPIRI(17).Visible = False

        '-----------------------------------------------------------------------------------------
        '	POP	112	POPn(CR	Setting as the Utility-first or Solar-first Program for POP status 1
        '    "UTILITY DOPO SOLO"
        '    "SOLAR DOPO UTILITY"
        '    "SBU DOPO SOLO"
        cmbQPIRI(18).Items.Add(EticParam(23))
        cmbQPIRI(18).Items.Add(EticParam(24))
        cmbQPIRI(18).Items.Add(EticParam(25))
        cmbQPIRI(18).SelectedIndex = QPIRI_18
        cmbQPIRI(18).Visible = False

        '-----------------------------------------------------------------------------------------
        '	705	PCP110	PCP11n(CR	Setting as a Solar-Only Source when Program is Active ( ONLY 8kW )
        'UTILITY DOPO CAR 
        'SOLAR DOPO CAR
        'SBU DOPO CAR
        'SOLAR INVECE DI CAR 
        If QPIRI_19 = 4 Then QPIRI_19 = 3
        cmbQPIRI(19).Items.Add(EticParam(23))
        cmbQPIRI(19).Items.Add(EticParam(24))
        cmbQPIRI(19).Items.Add(EticParam(26))
        cmbQPIRI(19).Items.Add(EticParam(27))
        cmbQPIRI(19).SelectedIndex = QPIRI_19
        cmbQPIRI(19).Visible = False

        '-----------------------------------------------------------------------------------------
        ' BACKLIGHT
        If QPIRI_26 = "" Then QPIRI_26 = "0"
        cmbQPIRI(26).Items.Add("OFF")
        cmbQPIRI(26).Items.Add("ON")
        cmbQPIRI(26).Visible = False
        txtQPIRI_26.Text = cmbQPIRI_26.Items(0)
        '-----------------------------------------------------------------------------------------

    End Sub

    ''' <summary>
    ''' Opens the combo for the clicked field over its box. The field number comes from the control
    ''' name: 'txtQPIRI_10' has 11 characters, so its last two give 10, and a 12-character name such
    ''' as 'txtQPIRI_115' uses its last three, giving 115. Fields 18 and 19 return at once and leave
    ''' the response to their own Click handlers.
    ''' </summary>
    Private Sub txtQPIRI_PREMUTO(sender As Object, e As EventArgs) Handles txtQPIRI_17.Click, txtQPIRI_18.Click, txtQPIRI_19.Click, txtQPIRI_14.Click, txtQPIRI_10.Click, txtQPIRI_24.Click, txtQPIRI_11.Click, txtQPIRI_12.Click, txtQPIRI_13.Click, txtQPIRI_15.Click, txtQPIRI_16.Click, txtQPIRI_26.Click, txtQPIRI_115.Click, txtQPIRI_116.Click

        Dim NomeControllo = CType(sender, Control).Name
        Dim IndexQpiri = CInt(NomeControllo.Substring(NomeControllo.Length - 2, 2))

        If NomeControllo.Length = 12 Then
            IndexQpiri = CInt(NomeControllo.Substring(NomeControllo.Length - 3, 3))
        End If

        'UPS non si cambia
        If IndexQpiri = 18 Or IndexQpiri = 19 Then
            cmdTornaSetupDaParametriVolt.Focus()
            Return
        End If

        RESET_COMBO_E_TEXT(IndexQpiri)

        ' Numeric fields have empty cases and go on to the matching loop below. List fields 14, 17
        ' and 26 select the decoded value directly and skip the loop.
        Select Case IndexQpiri
            Case 10
            Case 11
            Case 12
            Case 13
            Case 15
            Case 16
            Case 115
            Case 116
            Case 24
            Case 14
                cmbQPIRI(IndexQpiri).SelectedIndex = QPIRI_14
                GoTo jump
            Case 17
                cmbQPIRI(IndexQpiri).SelectedIndex = QPIRI_17
                GoTo jump
            Case 18
                Return
            Case 19
                Return
            Case 26
                cmbQPIRI(IndexQpiri).SelectedIndex = QPIRI_26
                GoTo jump
            Case Else
                GoTo jump
        End Select

        ' Matches by numeric value rather than by text, so ' 48' in the list equals '48' in the
        ' box, and 'FULL' on either side counts as 0. Setting i to the item count ends the loop
        ' after the first match. Box text that is not a number makes Double.Parse throw here.
        For i = 0 To cmbQPIRI(IndexQpiri).Items.Count - 1

            Dim Test_1, Test_2 As Double
            Dim TestoComboQPIRI As String

            TestoComboQPIRI = cmbQPIRI(IndexQpiri).Items(i)
            If TestoComboQPIRI = "FULL" Then
                Test_1 = "00.0"
                Test_1 = Double.Parse("00.0", New Globalization.CultureInfo("en-US"))
            Else
                Test_1 = Double.Parse(cmbQPIRI(IndexQpiri).Items(i), New Globalization.CultureInfo("en-US"))
            End If


            If txtQPIRI(IndexQpiri).Text = "FULL" Then
                Test_2 = Double.Parse("00.0", New Globalization.CultureInfo("en-US"))
            Else
                Test_2 = Double.Parse(txtQPIRI(IndexQpiri).Text, New Globalization.CultureInfo("en-US"))
            End If

            If Test_1 = Test_2 Then
                cmbQPIRI(IndexQpiri).SelectedIndex = i
                i = cmbQPIRI(IndexQpiri).Items.Count ' Forza uscita da loop
            End If
        Next

jump:
        cmbQPIRI(IndexQpiri).Visible = True
        txtQPIRI(IndexQpiri).Visible = False

        ' Places lblGo on the same row as the open combo, just to its right.
        lblGo.Top = cmbQPIRI(IndexQpiri).Top + 1
        lblGo.Left = cmbQPIRI(IndexQpiri).Left + cmbQPIRI(IndexQpiri).Width + 1

        lblGo.Visible = True

    End Sub

    ''' <summary>
    ''' Covers most of the form with the wait label. Refresh paints it at once, so it shows before
    ''' the rest of the Load work finishes; GRAFICA_QPIRI hides it again.
    ''' </summary>
    Sub ATTENDERE_PREGO_VOLT()
        lblAttenderePrego.BackColor = ViolettoLavanda
        lblAttenderePrego.BorderStyle = BorderStyle.None
        lblAttenderePrego.Top = 10
        lblAttenderePrego.Left = 10
        lblAttenderePrego.Height = Me.Height - 70
        lblAttenderePrego.Width = Me.Width - 40
        lblAttenderePrego.Visible = True
        lblAttenderePrego.Refresh()
    End Sub

    ''' <summary>
    ''' Closes any open combo by hiding the combos of the editable fields and showing their boxes,
    ''' except boxes 115 and 116, which stay hidden. It then records the field being edited and its
    ''' current text, which lblGo_Click and the NAK restore rely on, and lays that field's combo
    ''' over its box. Index may also be 18 or 19 when called from those fields' Click handlers.
    ''' </summary>
    Sub RESET_COMBO_E_TEXT(Index As Integer)
        'rende invisibile la combo
        cmbQPIRI(10).Visible = False
        txtQPIRI(10).Visible = True
        cmbQPIRI(24).Visible = False
        txtQPIRI(24).Visible = True
        cmbQPIRI(11).Visible = False
        txtQPIRI(11).Visible = True
        cmbQPIRI(12).Visible = False
        txtQPIRI(12).Visible = True
        cmbQPIRI(13).Visible = False
        txtQPIRI(13).Visible = True
        cmbQPIRI(15).Visible = False
        txtQPIRI(15).Visible = True
        cmbQPIRI(16).Visible = False
        txtQPIRI(16).Visible = True
        cmbQPIRI(115).Visible = False
        txtQPIRI(115).Visible = False
        cmbQPIRI(116).Visible = False
        txtQPIRI(116).Visible = False
        cmbQPIRI(17).Visible = False
        txtQPIRI(17).Visible = True
        cmbQPIRI(14).Visible = False
        txtQPIRI(14).Visible = True
        cmbQPIRI(26).Visible = False
        txtQPIRI(26).Visible = True
        ProvenienzaCombo = Index
        TestoQPIRI_PrimaDelCambio = txtQPIRI(Index).Text
        cmbQPIRI(Index).Top = txtQPIRI(Index).Top
        cmbQPIRI(Index).Left = txtQPIRI(Index).Left
    End Sub

    ''' <summary>
    ''' Applies the combo choice: the box takes the trimmed combo text and turns red to mark a
    ''' pending change, then the command for the field in ProvenienzaCombo is queued. Numeric fields
    ''' send the box text, and list fields 14, 17 and 26 send the combo's SelectedIndex. Each
    ''' Refresh, with the short sleeps, lets a visual change paint before the next step.
    ''' </summary>
    Private Sub lblGo_Click(sender As Object, e As EventArgs) Handles lblGo.Click

        lblErrore.Visible = False : lblErrore.Refresh()
        Thread.Sleep(100)
        lblGo.Visible = False : lblGo.Refresh()

        lblErrore.BackColor = ViolettoLavanda
        lblErrore.ForeColor = Rosso
        ' The message includes AttesaPerNuovoQPIRI, the same number of seconds the ACK path waits
        ' before reading the settings again.
        lblErrore.Text = EticParam(32) & AttesaPerNuovoQPIRI & EticParam(33)

        lblErrore.Visible = True : lblErrore.Refresh()
        cmbQPIRI(ProvenienzaCombo).Visible = False
        cmbQPIRI(ProvenienzaCombo).Refresh()
        txtQPIRI(ProvenienzaCombo).Text = Trim(cmbQPIRI(ProvenienzaCombo).Text)
        txtQPIRI(ProvenienzaCombo).Visible = True
        txtQPIRI(ProvenienzaCombo).BackColor = Rosso
        txtQPIRI(ProvenienzaCombo).ForeColor = Bianco
        txtQPIRI(ProvenienzaCombo).Refresh()
        Thread.Sleep(50)

        Provenienza = "PARAMETRI_VOLT_LOAD"
        ProvenienzaRoutine = "PARAMETRIVOLT_GO"
        Debug.Print("Esegue GO di PARAMETRI_VOLT --- Da COMBO " & ProvenienzaCombo.ToString)

        Select Case ProvenienzaCombo
            Case 10
                Call ESEGUI_PBCV(txtQPIRI(ProvenienzaCombo).Text)
            Case 24
                Call ESEGUI_PBDV(txtQPIRI(ProvenienzaCombo).Text)
            Case 11
                Call ESEGUI_PSDV(txtQPIRI(ProvenienzaCombo).Text)
            Case 12
                Call ESEGUI_PCVV(txtQPIRI(ProvenienzaCombo).Text)
            Case 13
                Call ESEGUI_PBFT(txtQPIRI(ProvenienzaCombo).Text)
            Case 15
                Call ESEGUI_MUCHGC(txtQPIRI(ProvenienzaCombo).Text)
            Case 16
                Call ESEGUI_MNCHGC(txtQPIRI(ProvenienzaCombo).Text)
            Case 115
                Call ESEGUI_MUCHGC_1(txtQPIRI(ProvenienzaCombo).Text)
            Case 116
                Call ESEGUI_MNCHGC_1(txtQPIRI(ProvenienzaCombo).Text)
            Case 17
                Call ESEGUI_PGR(cmbQPIRI(ProvenienzaCombo).SelectedIndex)
            Case 18
            Case 19

            Case 14
                Call ESEGUI_PBT(cmbQPIRI(ProvenienzaCombo).SelectedIndex)
            Case 26
                Call ESEGUI_PSPB(cmbQPIRI(ProvenienzaCombo).SelectedIndex)
            Case Else
                Debug.Print("ESEGUI GO non codificato")
        End Select

        Me.Enabled = True

    End Sub

    ''' <summary>
    ''' '.0' is added only to a value without a decimal point: '54' sends 'PBCV54.0', while '27.5'
    ''' is sent as 'PBCV27.5'.
    ''' </summary>
    Sub ESEGUI_PBCV(ComandoPBCV As String)

        If InStr(ComandoPBCV, ".") = 0 Then
            ComandoPBCV = ComandoPBCV & ".0"
        End If
        frmMain.NEW_PREPARA_INVIO_DATI_A_INVERTER("PBCV" & ComandoPBCV)

    End Sub

    ''' <summary>
    ''' 'FULL' is sent as 'PBDV00.0'; other values follow the same '.0' rule as PBCV.
    ''' </summary>
    Sub ESEGUI_PBDV(ComandoPBDV As String)

        'PBDV00 Define where to transmit FULL 
        If ComandoPBDV = "FULL" Then
            ComandoPBDV = "00"
        End If
        If InStr(ComandoPBDV, ".") = 0 Then
            ComandoPBDV = ComandoPBDV & ".0"
        End If
        frmMain.NEW_PREPARA_INVIO_DATI_A_INVERTER("PBDV" & ComandoPBDV)

    End Sub

    ''' <summary>
    ''' '.0' is appended to every value, so '45' sends 'PSDV45.0'.
    ''' </summary>
    Sub ESEGUI_PSDV(ComandoPSDV As String)

        'PSDV	Setting battery equalization voltag from forward mode to float mode 48-57V => PSDVnn.nss=xx,yy(  in SS
        ComandoPSDV = ComandoPSDV & ".0"
        frmMain.NEW_PREPARA_INVIO_DATI_A_INVERTER("PSDV" & ComandoPSDV)

    End Sub

    ''' <summary>
    ''' Only a two-character value gets '.0': '56' sends 'PCVV56.0', and '53.5' is sent unchanged.
    ''' </summary>
    Sub ESEGUI_PCVV(ComandoPCVV As String)

        If Len(ComandoPCVV) = 2 Then
            ComandoPCVV = ComandoPCVV & ".0"
        End If
        frmMain.NEW_PREPARA_INVIO_DATI_A_INVERTER("PCVV" & ComandoPCVV)

    End Sub

    ''' <summary>
    ''' Same rule as PCVV: '54' sends 'PBFT54.0'.
    ''' </summary>
    Sub ESEGUI_PBFT(ComandoPBFT As String)

        If Len(ComandoPBFT) = 2 Then
            ComandoPBFT = ComandoPBFT & ".0"
        End If
        frmMain.NEW_PREPARA_INVIO_DATI_A_INVERTER("PBFT" & ComandoPBFT)

    End Sub

    ''' <summary>
    ''' Pads the value to four characters with leading zeros: '30' sends 'MNCHGC0030', and '100'
    ''' sends 'MNCHGC0100'.
    ''' </summary>
    Sub ESEGUI_MNCHGC(ComandoMNCHGC As String)
        'Setting charging current for mains - Range from 2A to 60A
        If Len(ComandoMNCHGC) = 2 Then
            ComandoMNCHGC = "00" & ComandoMNCHGC
        End If
        If Len(ComandoMNCHGC) = 3 Then
            ComandoMNCHGC = "0" & ComandoMNCHGC
        End If
        frmMain.NEW_PREPARA_INVIO_DATI_A_INVERTER("MNCHGC" & ComandoMNCHGC)

    End Sub

    ''' <summary>
    ''' Same four-character form but led by '1' instead of '0': '30' sends 'MNCHGC1030', and '100'
    ''' sends 'MNCHGC1100'. lblGo_Click uses this variant for field 116.
    ''' </summary>
    Sub ESEGUI_MNCHGC_1(ComandoMNCHGC As String)
        'Setting charging current for mains - Range from 2A to 60A
        If Len(ComandoMNCHGC) = 2 Then
            ComandoMNCHGC = "10" & ComandoMNCHGC
        End If
        If Len(ComandoMNCHGC) = 3 Then
            ComandoMNCHGC = "1" & ComandoMNCHGC
        End If
        frmMain.NEW_PREPARA_INVIO_DATI_A_INVERTER("MNCHGC" & ComandoMNCHGC)

    End Sub

    ''' <summary>
    ''' A one-character value gets '00' and a longer one a single '0': '2' sends 'MCHGC002', and
    ''' '30' sends 'MCHGC030'.
    ''' </summary>
    Sub ESEGUI_MCHGC(ComandoMCHGC As String)
        'Setting charging current - Range from 2A to 60A
        If Len(ComandoMCHGC) = 1 Then
            ComandoMCHGC = "00" & ComandoMCHGC
        Else
            ComandoMCHGC = "0" & ComandoMCHGC
        End If
        frmMain.NEW_PREPARA_INVIO_DATI_A_INVERTER("MCHGC" & ComandoMCHGC)

    End Sub

    ''' <summary>
    ''' Same padding as MCHGC: '2' sends 'MUCHGC002', and '30' sends 'MUCHGC030'. lblGo_Click uses
    ''' this for field 15.
    ''' </summary>
    Sub ESEGUI_MUCHGC(ComandoMUCHGC As String)
        'Setting charging current - Range from 2A to 60A
        If Len(ComandoMUCHGC) = 1 Then
            ComandoMUCHGC = "00" & ComandoMUCHGC
        Else
            ComandoMUCHGC = "0" & ComandoMUCHGC
        End If
        frmMain.NEW_PREPARA_INVIO_DATI_A_INVERTER("MUCHGC" & ComandoMUCHGC)

    End Sub

    ''' <summary>
    ''' Like MCHGC but led by '1': '2' sends 'MCHGC102', and '30' sends 'MCHGC130'.
    ''' </summary>
    Sub ESEGUI_MCHGC_1(ComandoMCHGC As String)
        'Setting charging current - Range from 2A to 60A
        If Len(ComandoMCHGC) = 1 Then
            ComandoMCHGC = "10" & ComandoMCHGC
        Else
            ComandoMCHGC = "1" & ComandoMCHGC
        End If
        frmMain.NEW_PREPARA_INVIO_DATI_A_INVERTER("MCHGC" & ComandoMCHGC)

    End Sub

    ''' <summary>
    ''' Led by '1': '30' sends 'MUCHGC130'. lblGo_Click uses this for field 115.
    ''' </summary>
    Sub ESEGUI_MUCHGC_1(ComandoMUCHGC As String)
        'Setting charging current - Range from 2A to 60A
        If Len(ComandoMUCHGC) = 1 Then
            ComandoMUCHGC = "10" & ComandoMUCHGC
        Else
            ComandoMUCHGC = "1" & ComandoMUCHGC
        End If
        frmMain.NEW_PREPARA_INVIO_DATI_A_INVERTER("MUCHGC" & ComandoMUCHGC)

    End Sub

    ''' <summary>
    ''' Receives the combo's SelectedIndex as text and prefixes '0', so index 1 sends 'PGR01'.
    ''' </summary>
    Sub ESEGUI_PGR(ComandoPGR As String)

        ComandoPGR = "0" & ComandoPGR
        frmMain.NEW_PREPARA_INVIO_DATI_A_INVERTER("PGR" & ComandoPGR)

    End Sub

    ''' <summary>
    ''' Prefixes '0' to the selected index, so index 2 sends 'PBT02'.
    ''' </summary>
    Sub ESEGUI_PBT(ComandoPBT As String)

        ComandoPBT = "0" & ComandoPBT
        frmMain.NEW_PREPARA_INVIO_DATI_A_INVERTER("PBT" & ComandoPBT)

    End Sub

    ''' <summary>
    ''' The index is sent without padding, so index 1 sends 'PSPB1'.
    ''' </summary>
    Sub ESEGUI_PSPB(ComandoPSPB As String)

        frmMain.NEW_PREPARA_INVIO_DATI_A_INVERTER("PSPB" & ComandoPSPB)

    End Sub

    ''' <summary>
    ''' Reacts to the reply text using RichiestaQPIRI_PerControllo_ParamVolt as a small state. An
    ''' ACK while the state is 1 pauses, queues a fresh QPIRI and moves to state 2. A NAK restores
    ''' the edited box. Any other non-empty text is decoded as a QPIRI reply, which sets the state
    ''' to 1.
    ''' </summary>
    Sub DECODIFICA_A_COSA_SI_RIFERISCE_IL_TESTO_QPIRI_PER_PARAMVOLT(TestoQpiri As String)

        ' InStr returns a position, and And with the Boolean (True is -1) keeps that position, so
        ' the test holds only when 'ACK' occurs and the state is 1.
        If InStr(TestoQpiri, "ACK") And RichiestaQPIRI_PerControllo_ParamVolt = 1 Then
            ' Thread.Sleep takes milliseconds, so a setting of 5 pauses the calling thread for
            ' 5000 ms before fresh values are requested. Clearing the text stops the ACK from
            ' being decoded as QPIRI below.
            Thread.Sleep(AttesaPerNuovoQPIRI * 1000)
            TestoQpiri = ""
            Call ESEGUI_QPIRI()
            RichiestaQPIRI_PerControllo_ParamVolt = 2
        End If

        ' Puts back the text saved by RESET_COMBO_E_TEXT and the normal colours, shows the error
        ' for two seconds, and returns without redrawing.
        If InStr(TestoQpiri, "NAK") <> 0 Then

            lblErrore.Text = EticParam(30)
            lblErrore.Visible = True : lblErrore.Refresh()
            txtQPIRI(ProvenienzaCombo).BackColor = Bianco
            txtQPIRI(ProvenienzaCombo).ForeColor = BluScuro
            txtQPIRI(ProvenienzaCombo).Refresh()
            txtQPIRI(ProvenienzaCombo).Text = TestoQPIRI_PrimaDelCambio
            Thread.Sleep(2000)
            lblErrore.Visible = False
            Return

        End If

        ' An empty string leaves the screen and the state unchanged.
        If Len(TestoQpiri) <> 0 Then
            RichiestaQPIRI_PerControllo_ParamVolt = 1
            GRAFICA_QPIRI(TestoQpiri)
            lblAttenderePrego.Visible = False
        End If
        Return

    End Sub

    ''' <summary>
    ''' Field 18 cannot be changed here: clicking shows the EticParam(34) message in bold red with a
    ''' tooltip, closes any open combo and hides lblGo. txtQPIRI_PREMUTO handles this click too but
    ''' returns early for this field.
    ''' </summary>
    Private Sub txtQPIRI_18_Click(sender As Object, e As EventArgs) Handles txtQPIRI_18.Click

        txtQPIRI_18.ForeColor = Rosso
        txtQPIRI_18.Font = New Font(txtQPIRI_18.Font, FontStyle.Bold)
        txtQPIRI_18.Text = EticParam(34)
        ToolTip.AutoPopDelay = 5000
        ToolTip.InitialDelay = 1
        ToolTip.SetToolTip(txtQPIRI_18, " POP - " & EticParam(35))
        RESET_COMBO_E_TEXT(18)
        lblGo.Visible = False
        lblGo.Refresh()

    End Sub

    ''' <summary>
    ''' Works like the field 18 handler but with a 'PCP' tooltip; it sets no delays, so the form's
    ''' single ToolTip keeps the ones set elsewhere.
    ''' </summary>
    Private Sub txtQPIRI_19_Click(sender As Object, e As EventArgs) Handles txtQPIRI_19.Click

        txtQPIRI_19.ForeColor = Rosso
        txtQPIRI_19.Font = New Font(txtQPIRI_19.Font, FontStyle.Bold)
        txtQPIRI_19.Text = EticParam(34)
        ToolTip.SetToolTip(txtQPIRI_19, " PCP - " & EticParam(35))
        RESET_COMBO_E_TEXT(19)
        lblGo.Visible = False
        lblGo.Refresh()

    End Sub

    ''' <summary>
    ''' Restores the decoded text that GRAFICA_QPIRI saved, undoing the message shown on click.
    ''' </summary>
    Private Sub txtQPIRI_18_MouseLeave(sender As Object, e As EventArgs) Handles txtQPIRI_18.MouseLeave

        txtQPIRI_18.Font = New Font(txtQPIRI_18.Font, FontStyle.Regular)
        txtQPIRI(18).ForeColor = BluScuro
        txtQPIRI(18).Text = QPIRI_18_diComodo

    End Sub

    ''' <summary>
    ''' Same restore for field 19, using QPIRI_19_diComodo.
    ''' </summary>
    Private Sub txtQPIRI_19_MouseLeave(sender As Object, e As EventArgs) Handles txtQPIRI_19.MouseLeave

        txtQPIRI_19.Font = New Font(txtQPIRI_19.Font, FontStyle.Regular)
        txtQPIRI(19).ForeColor = BluScuro
        txtQPIRI(19).Text = QPIRI_19_diComodo

    End Sub

    ''' <summary>
    ''' Runs when the mouse hovers over the field 26 box or its label, and attaches a tooltip that
    ''' stays for ten seconds.
    ''' </summary>
    Private Sub txtQPIRI_26_Click(sender As Object, e As EventArgs) Handles txtQPIRI_26.MouseHover, lblQPIRI_26.MouseHover

        ToolTip.AutoPopDelay = 10000
        ToolTip.InitialDelay = 1
        ToolTip.SetToolTip(txtQPIRI_26, EticParam(39))

    End Sub

    ''' <summary>
    ''' Fills each field label from the EticParam table, matched by the field number in the label's
    ''' name.
    ''' </summary>
    Sub ETICHETTE_PARAMETRI_VOLT()

        lblQPIRI_19.Text = EticParam(1)
        lblQPIRI_18.Text = EticParam(2)
        lblQPIRI_17.Text = EticParam(3)
        lblQPIRI_14.Text = EticParam(4)
        lblQPIRI_10.Text = EticParam(5)
        lblQPIRI_24.Text = EticParam(6)
        lblQPIRI_11.Text = EticParam(7)
        lblQPIRI_12.Text = EticParam(8)
        lblQPIRI_13.Text = EticParam(9)
        lblQPIRI_15.Text = EticParam(10)
        lblQPIRI_16.Text = EticParam(11)
        lblQPIRI_26.Text = EticParam(12)
        Me.Text = EticParam(29)

    End Sub

End Class
