' Keeps the form's indicators and the SQLite configuration database in step for four
' SONOFF-indexed units and three VIATOR-indexed units, using the Finisar SQLite wrapper. The save
' routines write enable flags and connection fields row by row and refresh each unit's colours as
' they go. The checkbox handlers copy the box state into the shared enable arrays and then call
' the same refresh. RESET_COMPLETO_SPIE_IOT returns every indicator to a neutral violet state.
' ESEGUI_IOT_SONOFF first works out which units are ready and then dispatches each ready unit's
' chosen action. The Provenienza string stops network tests while configuration is being loaded.
Imports Finisar

Partial Public Class frmIoT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Refreshes the VIATOR colours for one unit (index 1 to 3). Group box and labels reflect all
    ''' units, while the main-form shapes reflect only the unit passed in. AlmenoUnViatorAbilitato
    ''' is only ever set True here, never back to False.
    ''' </summary>
    Public Sub ABIL_DISABIL_FRM_VIATOR(ByVal NumeroViatorDaComandare As Integer)
        '------------------------------------------------------------------------------------------------------
        '----------------- GESTIONE ABIL DISABIL PARAMETRI VIATOR ---------------------------------
        '------------------------------------------------------------------------------------------------------

        Me.gpbViator.ForeColor = Nero
        Me.lblVIATOR_Connessione.ForeColor = BluScuro
        Me.lblViatorIp.ForeColor = BluScuro
        Me.lblViatorPorta.ForeColor = BluScuro
        Me.lblViatorSoglia.ForeColor = BluScuro

        ' All three units are checked, not just the one passed in, so one disabled unit turns the
        ' whole group red. For example, flags 1,0,1 give red labels even when this is called for
        ' unit 1.
        For Z = 1 To 3
            If VIATOR_Abilitato(Z) = 0 Then
                Me.gpbViator.ForeColor = Rosso
                Me.lblVIATOR_Connessione.ForeColor = Rosso
                Me.lblViatorIp.ForeColor = Rosso
                Me.lblViatorPorta.ForeColor = Rosso
                Me.lblViatorSoglia.ForeColor = Rosso
            End If
        Next Z
        ' An enabled unit gets a solid green enabled-shape; its in-network shape is left as it is.
        If VIATOR_Abilitato(NumeroViatorDaComandare) = 1 Then
            Viator_ShapeAbilitatoSuMain(NumeroViatorDaComandare).BorderColor = Verde
            Viator_ShapeAbilitatoSuMain(NumeroViatorDaComandare).FillStyle = -1
            Viator_ShapeAbilitatoSuMain(NumeroViatorDaComandare).FillColor = Verde
            AlmenoUnViatorAbilitato = True
        End If

        ' A disabled unit has both its enabled-shape and its in-network shape set to violet border
        ' and lavender fill.
        If VIATOR_Abilitato(NumeroViatorDaComandare) = 0 Then
            Viator_ShapeAbilitatoSuMain(NumeroViatorDaComandare).BorderColor = Viola
            Viator_ShapeAbilitatoSuMain(NumeroViatorDaComandare).FillStyle = -1
            Viator_ShapeAbilitatoSuMain(NumeroViatorDaComandare).FillColor = ViolettoLavanda
            Viator_ShapeInReteSuMain(NumeroViatorDaComandare).BorderColor = Viola
            Viator_ShapeInReteSuMain(NumeroViatorDaComandare).FillStyle = -1
            Viator_ShapeInReteSuMain(NumeroViatorDaComandare).FillColor = ViolettoLavanda
        End If
        ' The test is equality, so red is applied only when the miss counter is exactly
        ' MaxVolteViatorNonInLinea, not when it is above it.
        If ConteggioVolteViatorNonConnesso(NumeroViatorDaComandare) = MaxVolteViatorNonInLinea Then
            SHAPE_DISABILITATO_NON_CONNESSO_VIATOR(NumeroViatorDaComandare)
        End If

    End Sub

    ''' <summary>
    ''' Writes red only into the Colore_InRete_Viator arrays; no control is touched, so the colour
    ''' shows only once other code copies these arrays onto the shapes.
    ''' </summary>
    Public Sub SHAPE_DISABILITATO_NON_CONNESSO_VIATOR(ByVal NumeroViatorDaComandare As Integer)
        Colore_InRete_Viator_Fill(NumeroViatorDaComandare) = Rosso
        Colore_InRete_Viator_Border(NumeroViatorDaComandare) = Rosso
    End Sub
    ''' <summary>
    ''' Ls/Ts set where the lamp pictures go and Lv/Tv set where the LED pictures go; all units
    ''' share these positions.
    ''' </summary>
    Public Sub RESET_COMPLETO_SPIE_IOT()
        Ls = 650
        Ts = 26

        Lv = 433
        Tv = 65
        ' For each of the four SONOFF units, the shapes are made visible and violet, and the lamp
        ' is shown as off and grey.
        For WT = 1 To 4
            Sonoff_ShapeAbilitatoSuMain(WT).Visible = True
            Sonoff_ShapeAbilitatoSuMain(WT).BorderColor = Viola
            Sonoff_ShapeAbilitatoSuMain(WT).FillStyle = -1
            Sonoff_ShapeAbilitatoSuMain(WT).FillColor = ViolettoLavanda
            Sonoff_ShapeInReteSuMain(WT).Visible = True
            Sonoff_ShapeInReteSuMain(WT).BorderColor = Viola
            Sonoff_ShapeInReteSuMain(WT).FillStyle = -1
            Sonoff_ShapeInReteSuMain(WT).FillColor = ViolettoLavanda
            Sonoff_PictureLampOff(WT).Visible = True
            Sonoff_PictureLampOn(WT).Visible = False
            ' The on and off pictures are placed at the same point, so toggling Visible swaps the
            ' image in place.
            Sonoff_PictureLampOff(WT).Left = Ls
            Sonoff_PictureLampOff(WT).Top = Ts
            Sonoff_PictureLampOn(WT).Left = Ls
            Sonoff_PictureLampOn(WT).Top = Ts
            StatoLampadina_Sonoff_Grigia(WT) = True

            Sonoff_ShapeInRete(WT).Visible = True
            Sonoff_ShapeInRete(WT).BorderColor = Viola
            Sonoff_ShapeInRete(WT).FillStyle = -1
            Sonoff_ShapeInRete(WT).FillColor = ViolettoLavanda


            ' CBool maps 0 to unchecked and any nonzero value to checked. If this changes a
            ' chkSONOFF_Abilitato box, that box's handler below runs and re-reads its state into
            ' SONOFF_Abilitato.
            Sonoff_PCheckAbilitato(WT).Checked = CBool(SONOFF_Abilitato(WT))

        Next WT
        frmMain.shpSonoffTX.BorderColor = Viola
        frmMain.shpSonoffTX.FillColor = ViolettoLavanda

        ' Only the border is reset here; the fill of shpViatorTX keeps whatever colour it had.
        frmMain.shpViatorTX.BorderColor = Viola

        For WT = 1 To 3

            Viator_ShapeAbilitatoSuMain(WT).Visible = True
            Viator_ShapeAbilitatoSuMain(WT).BorderColor = Viola
            Viator_ShapeAbilitatoSuMain(WT).FillStyle = -1
            Viator_ShapeAbilitatoSuMain(WT).FillColor = ViolettoLavanda
            ' The colour arrays are reset along with the shapes, so code that later copies the
            ' arrays onto the shapes does not bring back stale colours.
            Colore_Abilitato_Viator_Border(WT) = Viola
            Colore_Abilitato_Viator_Fill(WT) = ViolettoLavanda

            Viator_ShapeInReteSuMain(WT).Visible = True
            Viator_ShapeInReteSuMain(WT).BorderColor = Viola
            Viator_ShapeInReteSuMain(WT).FillStyle = -1
            Viator_ShapeInReteSuMain(WT).FillColor = ViolettoLavanda
            Colore_InRete_Viator_Border(WT) = Viola
            Colore_InRete_Viator_Fill(WT) = ViolettoLavanda

        Next WT

        ' All five LED pictures share the Lv,Tv position, and only the grey one is left visible.
        pctLedViatorGrigio.Visible = True
        pctLedViatorRosso.Visible = False
        pctLedViatorVerde.Visible = False
        pctLedViatorGiallo.Visible = False
        pctLedViatorBianco.Visible = False

        pctLedViatorGrigio.Left = Lv
        pctLedViatorGrigio.Top = Tv
        pctLedViatorRosso.Left = Lv
        pctLedViatorRosso.Top = Tv
        pctLedViatorVerde.Left = Lv
        pctLedViatorVerde.Top = Tv
        pctLedViatorGiallo.Left = Lv
        pctLedViatorGiallo.Top = Tv
        pctLedViatorBianco.Left = Lv
        pctLedViatorBianco.Top = Tv
        lblTestDiConnessione.Visible = False
        For WT = 1 To 3
            Viator_ShapeDisabAuto(WT).Visible = False
        Next WT

    End Sub
    ''' <summary>
    ''' Saves four SONOFF rows (Id 1 to 4) with two UPDATEs per unit, reusing one command object by
    ''' replacing its CommandText.
    ''' </summary>
    Public Sub REGISTRA_CONFIGURAZIONE_SONOFF()
        SQ_CON_CONF = New SQLite.SQLiteConnection(File_DB_CONF)
        ' Open is called before the Try, so a failure here escapes to the caller without the
        ' message box or the Finally close.
        SQ_CON_CONF.Open()
        Try
            SQ_CMD_CONF = New SQLite.SQLiteCommand("SELECT * FROM SONOFF", SQ_CON_CONF)
            SQ_READ_CONF = SQ_CMD_CONF.ExecuteReader()
            SQ_READ_CONF.Close()
            ' Cleared before the loop, so its value afterwards depends only on what happens during
            ' this pass.
            AlmenoUnSonoffAbilitato = False
            '------------------------------------------------------------------------------------------------------
            '----------------- GESTIONE SPEGNIMENTI ------------------------------------------------------------------
            ' ---------------------------------------------------------------------------------------------------------
            For Z = 1 To 4
                ' The enable flag is written on its own first, so the refresh on the next call
                ' sees a saved flag before the connection fields are written.
                SQ_CMD_CONF.CommandText = "UPDATE SONOFF SET" & " " &
        "SONOFF_Abilitato = '" & SONOFF_Abilitato(Z) & "'" & " "

                SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "WHERE Id = " & Z & "; "
                SQ_CMD_CONF.ExecuteNonQuery()
                ABIL_DISABIL_FRM_SONOFF(Z)

                SQ_CMD_CONF.CommandText = String.Empty
                ' Every value is written as a quoted string. Single quotes in text fields are
                ' doubled, so ab'c becomes 'ab''c'. A combo with nothing selected stores '-1'.
                SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "UPDATE SONOFF SET" & " " &
                "SONOFF_IP = '" & Sonoff_TextIp(Z).Text.Replace("'", "''") & "'" & ", " &
                "SONOFF_Porta = '" & Sonoff_PTextPorta(Z).Text.Replace("'", "''") & "'" & ", " &
                "SONOFF_SR201 = '" & Sonoff_PCheckSR201(Z).CheckState & "'" & ", " &
                "SONOFF_Azione = '" & Sonoff_PComboAzionePred(Z).SelectedIndex & "'" & ", " &
                "SONOFF_ComandoON = '" & Sonoff_PTextComandoON(Z).Text.Replace("'", "''") & "'" & ", " &
                "SONOFF_ComandoOFF = '" & Sonoff_PTextComandoOFF(Z).Text.Replace("'", "''") & "'" & " "


                ' The row Id must equal the array index. A missing row makes the UPDATE change
                ' nothing, and no error is raised.
                SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "WHERE Id = " & Z & "; "
                SQ_CMD_CONF.ExecuteNonQuery()

            Next Z

        Catch ex As Exception
            ' The first failing statement ends the loop, so units after it are not saved. The
            ' error is shown with the current time.
            MessageBox.Show("Errore su registra configurazione SONOFF" & Chr(13) & Chr(10) & Now & Chr(13) & Chr(10) & ex.Message)
        Finally
            If Not IsNothing(SQ_CON_CONF) Then
                SQ_CON_CONF.Close()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Saves three VIATOR rows. Threshold and hysteresis come from single shared text boxes, so
    ''' every row gets the same two values.
    ''' </summary>
    Private Sub REGISTRA_CONFIGURAZIONE_VIATOR_LED()
        SQ_CON_CONF = New SQLite.SQLiteConnection(File_DB_CONF)
        SQ_CON_CONF.Open()
        Try
            SQ_CMD_CONF = New SQLite.SQLiteCommand("SELECT * FROM VIATOR", SQ_CON_CONF)
            SQ_READ_CONF = SQ_CMD_CONF.ExecuteReader()
            SQ_READ_CONF.Close()
            AlmenoUnViatorAbilitato = False
            '------------------------------------------------------------------------------------------------------
            '----------------- GESTIONE SPEGNIMENTI ------------------------------------------------------------------
            ' ---------------------------------------------------------------------------------------------------------
            For Z = 1 To 3
                SQ_CMD_CONF.CommandText = "UPDATE VIATOR SET" & " " &
        "VIATOR_Abilitato = '" & VIATOR_Abilitato(Z) & "'" & ", " &
        "Viator_IP = '" & Viator_TextIp(Z).Text.Replace("'", "''") & "'" & ", " &
        "Viator_Porta = '" & Viator_TextPorta(Z).Text.Replace("'", "''") & "'" & ", " &
        "Viator_SogliaWatt = '" & txtViatorSogliaWatt.Text.Replace("'", "''") & "'" & ", " &
        "Viator_Isteresi = '" & txtViatorIsteresi.Text.Replace("'", "''") & "'" & " "

                SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "WHERE Id = " & Z & "; "
                SQ_CMD_CONF.ExecuteNonQuery()
                ' This refresh can set AlmenoUnViatorAbilitato back to True after it was cleared
                ' above.
                ABIL_DISABIL_FRM_VIATOR(Z)

            Next Z
            ' The conversion runs after all rows are written. Empty or non-numeric text then
            ' throws, leaving the database updated while VIATOR_SogliaWatt keeps its old value.
            VIATOR_SogliaWatt = CInt(txtViatorSogliaWatt.Text)

        Catch ex As Exception
            MessageBox.Show("Errore su registra configurazione viator" & Chr(13) & Chr(10) & Now & Chr(13) & Chr(10) & ex.Message)
        Finally
            If Not IsNothing(SQ_CON_CONF) Then
                SQ_CON_CONF.Close()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Builds a single UPDATE for the row with Id 1 only, so display settings are stored once
    ''' rather than per unit.
    ''' </summary>
    Private Sub REGISTRA_CONFIGURAZIONE_VIATOR_DISPLAY()
        SQ_CON_CONF = New SQLite.SQLiteConnection(File_DB_CONF)
        SQ_CON_CONF.Open()
        Try
            SQ_CMD_CONF = New SQLite.SQLiteCommand("SELECT * FROM VIATOR", SQ_CON_CONF)
            SQ_READ_CONF = SQ_CMD_CONF.ExecuteReader()
            SQ_READ_CONF.Close()
            '------------------------------------------------------------------------------------------------------
            '----------------- GESTIONE SPEGNIMENTI ------------------------------------------------------------------
            ' ---------------------------------------------------------------------------------------------------------
            SQ_CMD_CONF.CommandText = String.Empty
            SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "UPDATE VIATOR SET" & " "
            SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "ViatorDisplayLum = '" & chkVIATOR_Lum.CheckState & "'" & ", "
            SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "ViatorDisplayOin = '" & cmbViatorDisplayOin.SelectedIndex & "'" & ", "
            SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "ViatorDisplayOfi = '" & cmbViatorDisplayOfi.SelectedIndex & "'" & ", "
            SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "ViatorDisplayLed = '" & cmbViatorDisplayLed.SelectedIndex & "'" & ", "
            SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "ViatorDisplayRot = '" & cmbViatorDisplayRot.SelectedIndex & "'" & ", "
            SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "ViatorDisplayLed220 = '" & chkVIATOR_Led220.CheckState & "'" & ", "
            SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "ViatorDisplayBuz = '" & chkVIATOR_Buz.CheckState & "'" & " "
            SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "WHERE Id = 1"


            SQ_CMD_CONF.ExecuteNonQuery()

            ' The two-second checkbox is not written to the database; it only sets
            ' ViatorDisplay2Sec for this session.
            ViatorDisplay2Sec = CInt(CInt(chkVIATOR_2Sec.CheckState))

        Catch ex As Exception
            MessageBox.Show("Errore su registra configurazione viator" & Chr(13) & Chr(10) & Now & Chr(13) & Chr(10) & ex.Message)
        Finally
            If Not IsNothing(SQ_CON_CONF) Then
                SQ_CON_CONF.Close()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Dims and disables this form while the setup form is shown. Nothing in this handler restores
    ''' Opacity or Enabled.
    ''' </summary>
    Private Sub cmdIOT_Setup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIOT_Setup.Click
        Me.Opacity = 0.7
        Me.Enabled = False
        frmIOT_Setup.Show()
    End Sub

    ''' <summary>
    ''' All three VIATOR handlers copy the checkbox state, test network presence unless
    ''' configuration is being loaded, then refresh. An indeterminate box gives 2, which matches
    ''' neither the 0 nor the 1 branch.
    ''' </summary>
    Private Sub chkViator_Abilitato1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkViator_Abilitato1.CheckedChanged
        VIATOR_Abilitato(1) = CInt(Me.chkViator_Abilitato1.CheckState)
        If Provenienza <> "LEGGI_CONFIGURAZIONE_VIATOR" Then
            If VIATOR_Abilitato(1) = 1 Then
                TEST_PRESENZA_IN_RETE_DI_VIATOR(1)
            End If
        End If
        ABIL_DISABIL_FRM_VIATOR(1)
    End Sub
    Private Sub chkViator_Abilitato2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkViator_Abilitato2.CheckedChanged
        VIATOR_Abilitato(2) = Me.chkViator_Abilitato2.CheckState
        If Provenienza <> "LEGGI_CONFIGURAZIONE_VIATOR" Then
            If VIATOR_Abilitato(2) = 1 Then
                TEST_PRESENZA_IN_RETE_DI_VIATOR(2)
            End If
        End If
        ABIL_DISABIL_FRM_VIATOR(2)
    End Sub
    Private Sub chkViator_Abilitato3_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkViator_Abilitato3.CheckedChanged
        VIATOR_Abilitato(3) = Me.chkViator_Abilitato3.CheckState
        If Provenienza <> "LEGGI_CONFIGURAZIONE_VIATOR" Then
            If VIATOR_Abilitato(3) = 1 Then
                TEST_PRESENZA_IN_RETE_DI_VIATOR(3)
            End If
        End If
        ABIL_DISABIL_FRM_VIATOR(3)
    End Sub
    ''' <summary>
    ''' The four SONOFF handlers use the same pattern, with LEGGI_CONFIGURAZIONE_SONOFF as the load
    ''' marker that skips the network test.
    ''' </summary>
    Private Sub chkIOT_Abilitato1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkSONOFF_Abilitato1.CheckedChanged


        SONOFF_Abilitato(1) = Me.chkSONOFF_Abilitato1.CheckState
        If Provenienza <> "LEGGI_CONFIGURAZIONE_SONOFF" Then
            If SONOFF_Abilitato(1) = 1 Then
                TEST_PRESENZA_IN_RETE_DI_SONOFF(1)
            End If
        End If
        ABIL_DISABIL_FRM_SONOFF(1)


    End Sub
    Private Sub chkIOT_Abilitato2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkSONOFF_Abilitato2.CheckedChanged


        SONOFF_Abilitato(2) = Me.chkSONOFF_Abilitato2.CheckState
        If Provenienza <> "LEGGI_CONFIGURAZIONE_SONOFF" Then
            If SONOFF_Abilitato(2) = 1 Then
                TEST_PRESENZA_IN_RETE_DI_SONOFF(2)
            End If
        End If
        ABIL_DISABIL_FRM_SONOFF(2)

    End Sub
    Private Sub chkIOT_Abilitato3_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkSONOFF_Abilitato3.CheckedChanged


        SONOFF_Abilitato(3) = Me.chkSONOFF_Abilitato3.CheckState
        If Provenienza <> "LEGGI_CONFIGURAZIONE_SONOFF" Then
            If SONOFF_Abilitato(3) = 1 Then
                TEST_PRESENZA_IN_RETE_DI_SONOFF(3)
            End If
        End If
        ABIL_DISABIL_FRM_SONOFF(3)

    End Sub
    Private Sub chkIOT_Abilitato4_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkSONOFF_Abilitato4.CheckedChanged


        SONOFF_Abilitato(4) = Me.chkSONOFF_Abilitato4.CheckState
        If Provenienza <> "LEGGI_CONFIGURAZIONE_SONOFF" Then
            If SONOFF_Abilitato(4) = 1 Then
                TEST_PRESENZA_IN_RETE_DI_SONOFF(4)
            End If
        End If
        ABIL_DISABIL_FRM_SONOFF(4)

    End Sub
    ''' <summary>
    ''' Two passes over the four units: the first computes readiness and colours, and the second
    ''' dispatches an action only for units that are ready.
    ''' </summary>
    Public Sub ESEGUI_IOT_SONOFF()


        Try

            For Z = 1 To 4
                ' The counter is reset for each unit on every call and gains one for enabled and
                ' one for a ping reply. Enabled and replying gives 0+1+1 = 2; enabled but silent
                ' gives 1; disabled gives 0.
                SONOFF_ComandoLiberoDiPartire(Z) = 0
                If SONOFF_Abilitato(Z) = 0 Then
                    Colore_Abilitato_Sonoff_Border(Z) = Viola
                    Colore_Abilitato_Sonoff_Fill(Z) = ViolettoLavanda
                End If
                If SONOFF_Abilitato(Z) = 1 Then
                    Colore_Abilitato_Sonoff_Border(Z) = Verde
                    Colore_Abilitato_Sonoff_Fill(Z) = Verde
                    SONOFF_ComandoLiberoDiPartire(Z) = SONOFF_ComandoLiberoDiPartire(Z) + 1
                End If
                If SONOFF_Abilitato(Z) = 1 Then
                    TEST_PRESENZA_IN_RETE_DI_SONOFF(Z)

                    ' Any nonzero ping value counts as reachable and turns the in-network colours
                    ' yellow.
                    If SONOFF_RispostaPing(Z) = 0 Then '0 Sonoff non è in rete
                        Colore_InRete_Sonoff_Border(Z) = Viola
                        Colore_InRete_Sonoff_Fill(Z) = ViolettoLavanda
                    Else
                        Colore_InRete_Sonoff_Border(Z) = Giallo
                        Colore_InRete_Sonoff_Fill(Z) = Giallo
                        SONOFF_ComandoLiberoDiPartire(Z) = SONOFF_ComandoLiberoDiPartire(Z) + 1

                    End If
                End If

            Next Z
        Catch ex As Exception
            ' A failure is logged through SCS and ends this pass early, but the dispatch pass
            ' below still runs.
            SCS("ESEGUI_IOT_SONOFF ROUTINE 1 - " & ex.Message)


        End Try
        Try

            For Z = 1 To 4

                If SONOFF_Abilitato(Z) = 1 Then
                    ' Only a count of exactly 2, meaning enabled and reachable, lets an action
                    ' run.
                    If SONOFF_ComandoLiberoDiPartire(Z) = 2 Then
                        ' Action codes 1 to 13 select a routine. Any other value, such as 0 or -1
                        ' from an unselected combo, runs nothing.
                        Select Case SONOFF_Azione(Z)
                            Case 1 'Surplus
                                AZIONE_SONOFF_SURPLUS(Z)

                            Case 2 'Crepuscolare

                                AZIONE_SONOFF_CREPUSCOLARE(Z)
                            Case 3 'Temperatura Inverter
                                AZIONE_SONOFF_TEMPERATURA_INVERTER(Z)
                            Case 4 'BulkFloat
                                AZIONE_SONOFF_BULKFLOAT(Z)
                            Case 5 ' 220
                                AZIONE_SONOFF_220(Z)
                            Case 6 ' Carico su Enel
                                AZIONE_SONOFF_CARICO_SU_ENEL(Z)
                            Case 7
                                AZIONE_SONOFF_POP_ROSSO(Z)
                            Case 8
                                AZIONE_SONOFF_TEMPERATURA_TEMPRUM(Z)
                            Case 9
                                AZIONE_SONOFF_SURPLUS_SENZA_FLOAT(Z)
                            Case 10
                                AZIONE_SONOFF_ON_SU_ASSORBIMENTO(Z)
                            Case 11
                                AZIONE_SONOFF_ON_A_TENSIONE_BATTERIA(Z)
                            Case 12
                                AZIONE_SONOFF_EQUALIZZAZIONE(Z)
                            Case 13
                                AZIONE_SONOFF_SOC(Z)

                        End Select
                    End If
                End If
                ' The 250 ms pause follows every unit whether or not it acted, so this pass blocks
                ' the calling thread for at least one second.
                System.Threading.Thread.Sleep(250)
            Next Z
        Catch ex As Exception
            SCS("ESEGUI_IOT_SONOFF ROUTINE 2 - " & ex.Message)
        End Try
    End Sub

End Class
