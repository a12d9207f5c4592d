' Settings page of the setup form: each handler copies a control's new value into a shared setting
' variable, then a matching REGISTRA_ routine writes it to row Id = 1 of table CONF in the SQLite
' file File_DB_CONF. Each REGISTRA_ routine builds a new SQLiteConnection into the shared
' SQ_CON_CONF and SQ_CMD_CONF, runs its statements, reports any exception in a MessageBox and
' closes the connection in Finally. The UPDATE text is built from the shared variable, so the
' handler must assign it before the call. Some routines also push the new value onto frmMain
' labels.
Imports Finisar.SQLite


Partial Public Class frmSetup
    Inherits System.Windows.Forms.Form

#Region " -- COLORI SU WEB -- "

    '------------------------------------------------------------
    ' Quando viene scelto un colore su Web vado a variare
    ' anche il colore di sfondo della label Web su Main
    '------------------------------------------------------------

    Private Sub rcsColoreWeb1_Click(sender As Object, e As EventArgs) Handles rcsColoreWeb1.Click
        ' Only the clicked rectangle is Solid and the other three Transparent, so exactly one
        ' colour swatch looks selected after any of these three handlers.
        rcsColoreWeb0.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Transparent
        rcsColoreWeb1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        rcsColoreWeb2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Transparent
        rcsColoreWeb3.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Transparent
        ' The index is stored before the call below, mirroring the order in the other two
        ' handlers; this handler sets it before copying the colour, the others after, which makes
        ' no difference since neither step reads the other.
        IndiceColoreWeb = 1
        frmMain.lblWebNome.BackColor = rcsColoreWeb1.BackColor
        REGISTRA_COLORE_ETICHETTA_WEB()
    End Sub

    ''' <summary>
    ''' Same pattern as rcsColoreWeb1_Click, selecting swatch 2.
    ''' </summary>
    Private Sub rcsColoreWeb2_Click(sender As Object, e As EventArgs) Handles rcsColoreWeb2.Click
        rcsColoreWeb0.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Transparent
        rcsColoreWeb1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Transparent
        rcsColoreWeb2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        rcsColoreWeb3.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Transparent
        frmMain.lblWebNome.BackColor = rcsColoreWeb2.BackColor
        IndiceColoreWeb = 2
        REGISTRA_COLORE_ETICHETTA_WEB()
    End Sub

    ''' <summary>
    ''' Same pattern, selecting swatch 3; IndiceColoreWeb takes only 1, 2 or 3 from these handlers.
    ''' </summary>
    Private Sub rcsColoreWeb3_Click(sender As Object, e As EventArgs) Handles rcsColoreWeb3.Click
        rcsColoreWeb0.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Transparent
        rcsColoreWeb1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Transparent
        rcsColoreWeb2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Transparent
        rcsColoreWeb3.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        frmMain.lblWebNome.BackColor = rcsColoreWeb3.BackColor
        IndiceColoreWeb = 3
        REGISTRA_COLORE_ETICHETTA_WEB()
    End Sub

#End Region

#Region " -- SUONI -- "

    Private Sub chkSuonoNoEnel_CheckedChanged(sender As Object, e As EventArgs) Handles chkSuonoNoEnel.CheckedChanged
        ' The check state is kept in the shared variable first because REGISTRA_SUONO_ENEL builds
        ' its UPDATE from that variable, not from the checkbox.
        CheckSuonoEnel = chkSuonoNoEnel.CheckState
        REGISTRA_SUONO_ENEL()
    End Sub

    Private Sub chkSuonoOverload_CheckedChanged(sender As Object, e As EventArgs) Handles chkSuonoOverload.CheckedChanged
        ' As above, CheckSuonoOverload must hold the new state before REGISTRA_SUONO_OVERLOAD
        ' reads it.
        CheckSuonoOverload = chkSuonoOverload.CheckState
        REGISTRA_SUONO_OVERLOAD()
    End Sub

    Sub REGISTRA_SUONO_ENEL()
        ' A fresh connection is created on every call and assigned to the shared field, so the
        ' Finally block always closes the one opened here.
        SQ_CON_CONF = New SQLiteConnection(File_DB_CONF)
        Try
            SQ_CON_CONF.Open()
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand
            SQ_CMD_CONF.CommandText = "SELECT SuonoEnel FROM CONF;"
            SQ_CMD_CONF.ExecuteNonQuery()
            ' The value is concatenated without quotes, so the column receives whatever numeric
            ' text the variable converts to; only the row with Id = 1 is touched.
            SQ_CMD_CONF.CommandText = "UPDATE CONF SET SuonoEnel = " & CheckSuonoEnel & " "
            SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "WHERE Id = 1; "
            SQ_CMD_CONF.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show("Errore su registra suono noenel" & vbCrLf & Now & vbCrLf & ex.Message)
        Finally
            ' Guards Close in case the constructor left the field unset; if Open threw, Close
            ' still runs here after the MessageBox.
            If Not IsNothing(SQ_CON_CONF) Then
                SQ_CON_CONF.Close()
            End If
        End Try
    End Sub

    Sub REGISTRA_SUONO_OVERLOAD()
        SQ_CON_CONF = New SQLiteConnection(File_DB_CONF)
        Try
            SQ_CON_CONF.Open()
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand
            SQ_CMD_CONF.CommandText = "SELECT SuonoOverload FROM CONF;"
            SQ_CMD_CONF.ExecuteNonQuery()
            SQ_CMD_CONF.CommandText = "UPDATE CONF SET SuonoOverload = " & CheckSuonoOverload & " "
            SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "WHERE Id = 1; "
            SQ_CMD_CONF.ExecuteNonQuery()
            ' Cleared only after the UPDATE succeeds; an exception jumps to Catch and leaves
            ' PassatoPerAllarmeOVERLOAD unchanged.
            PassatoPerAllarmeOVERLOAD = False
        Catch ex As Exception
            MessageBox.Show("Errore su registra suono overload" & vbCrLf & Now & vbCrLf & ex.Message)
        Finally
            If Not IsNothing(SQ_CON_CONF) Then
                SQ_CON_CONF.Close()
            End If
        End Try
    End Sub

#End Region

#Region "-- NOMI REGOLATORI --"
    Private Sub txtNomeRegolatore_1_LostFocus(sender As Object, e As EventArgs) Handles txtNomeRegolatore_1.LostFocus
        ' The name is read when the box loses focus, so typing alone saves nothing.
        NomeRegolatore_1 = txtNomeRegolatore_1.Text.ToString

        ' Names are capped at 10 characters: "Regolatore12" (12 chars) becomes "Regolatore", and
        ' the box is rewritten so it shows the stored value. Empty text passes unchanged.
        If NomeRegolatore_1.Length > 10 Then
            NomeRegolatore_1 = NomeRegolatore_1.Substring(0, 10)
            txtNomeRegolatore_1.Text = NomeRegolatore_1
        End If

        ' All three names are written together, so the other two boxes' last stored values are
        ' saved again as well.
        REGISTRA_CONFIGURAZIONE_NOMI_REGOLATORI()
    End Sub
    Private Sub txtNomeRegolatore_2_LostFocus(sender As Object, e As EventArgs) Handles txtNomeRegolatore_2.LostFocus
        ' Same truncation and save as for regulator 1.
        NomeRegolatore_2 = txtNomeRegolatore_2.Text.ToString

        If NomeRegolatore_2.Length > 10 Then
            NomeRegolatore_2 = NomeRegolatore_2.Substring(0, 10)
            txtNomeRegolatore_2.Text = NomeRegolatore_2
        End If

        REGISTRA_CONFIGURAZIONE_NOMI_REGOLATORI()
    End Sub
    Private Sub txtNomeRegolatore_3_LostFocus(sender As Object, e As EventArgs) Handles txtNomeRegolatore_3.LostFocus
        ' Same truncation and save as for regulator 1.
        NomeRegolatore_3 = txtNomeRegolatore_3.Text.ToString

        If NomeRegolatore_3.Length > 10 Then
            NomeRegolatore_3 = NomeRegolatore_3.Substring(0, 10)
            txtNomeRegolatore_3.Text = NomeRegolatore_3
        End If

        REGISTRA_CONFIGURAZIONE_NOMI_REGOLATORI()
    End Sub

    Sub REGISTRA_CONFIGURAZIONE_NOMI_REGOLATORI()

        ' Writes all three regulator names in one UPDATE and then mirrors them onto the main form.
        SQ_CON_CONF = New SQLiteConnection(File_DB_CONF)
        Try
            SQ_CON_CONF.Open()
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand
            SQ_CMD_CONF.CommandText = "SELECT NomeRegolatore_1, NomeRegolatore_2, NomeRegolatore_3 FROM CONF;"
            SQ_CMD_CONF.ExecuteNonQuery()
            ' Each single quote is doubled so the name stays inside its SQL string literal, e.g.
            ' O'Neil is written as 'O''Neil'.
            SQ_CMD_CONF.CommandText = "UPDATE CONF SET NomeRegolatore_1 = '" & Replace(NomeRegolatore_1, "'", "''") & "', "
            SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "NomeRegolatore_2 = '" & Replace(NomeRegolatore_2, "'", "''") & "', "
            SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "NomeRegolatore_3 = '" & Replace(NomeRegolatore_3, "'", "''") & "' "
            SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "WHERE Id = 1; "
            SQ_CMD_CONF.ExecuteNonQuery()

            ' These labels change only when both statements above completed without an exception;
            ' on failure the Catch skips them and the main form keeps the old names.
            frmMain.lblNomeRegolatore_1.Text = NomeRegolatore_1
            frmMain.lblNomeRegolatore_2.Text = NomeRegolatore_2
            frmMain.lblNomeRegolatore_3.Text = NomeRegolatore_3

        Catch ex As Exception
            MessageBox.Show("Errore su registra nomi regolatori" & vbCrLf & Now & vbCrLf & ex.Message)
        Finally
            If Not IsNothing(SQ_CON_CONF) Then
                SQ_CON_CONF.Close()
            End If
        End Try

    End Sub

#End Region

#Region "-- TEMPO RLABILITAZIONE IOT --"

    Private Sub txtTempoRiabilitaIOT_LostFocus(sender As Object, e As EventArgs) Handles txtTempoRiabilitaIOT.LostFocus
        ' Non-numeric text (including empty) resets box and variable to 60 and leaves before
        ' REGISTRA_CONFIGURAZIONE_TEMPORIABILITAIOT, so the database row is not written in this
        ' case.
        If Not IsNumeric(txtTempoRiabilitaIOT.Text) Then
            txtTempoRiabilitaIOT.Text = "60"

            TempoRiabilitaIOT = Val(txtTempoRiabilitaIOT.Text)
            Exit Sub
        End If

        ' Val converts the already-checked text, e.g. "45" gives 45, which reaches the save below.
        TempoRiabilitaIOT = Val(txtTempoRiabilitaIOT.Text)

        ' Values above 60 (e.g. "75") show a message, reset to 60 and return without saving;
        ' values from 60 down pass this check and are saved, e.g. "60" or "30".
        If Val(txtTempoRiabilitaIOT.Text) > 60 Then
            MsgBox("max 60 min")
            txtTempoRiabilitaIOT.Text = "60"
            TempoRiabilitaIOT = Val(txtTempoRiabilitaIOT.Text)
            Exit Sub
        End If

        REGISTRA_CONFIGURAZIONE_TEMPORIABILITAIOT()
    End Sub

    Sub REGISTRA_CONFIGURAZIONE_TEMPORIABILITAIOT()
        ' Same open/update/close sequence as the other REGISTRA_ routines, writing
        ' TempoRiabilitaIOT unquoted into row Id = 1.
        SQ_CON_CONF = New SQLiteConnection(File_DB_CONF)
        Try
            SQ_CON_CONF.Open()
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand
            SQ_CMD_CONF.CommandText = "SELECT TempoRiabilitaIOT FROM CONF;"
            SQ_CMD_CONF.ExecuteNonQuery()
            SQ_CMD_CONF.CommandText = "UPDATE CONF SET TempoRiabilitaIOT = " & TempoRiabilitaIOT & " "
            SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "WHERE Id = 1; "
            SQ_CMD_CONF.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show("Errore su registra TempoRiabilitaIOT" & vbCrLf & Now & vbCrLf & ex.Message)
        Finally
            If Not IsNothing(SQ_CON_CONF) Then
                SQ_CON_CONF.Close()
            End If
        End Try
    End Sub

#End Region

#Region "-- LAMPEGGIO ERRORI --"

    Private Sub txtLampeggioErrori_LostFocus(sender As Object, e As EventArgs) Handles txtLampeggioErrori.LostFocus

        ' Same scheme as the IOT time box with a limit of 2500: non-numeric text becomes 2500 and
        ' returns without a database write.
        If Not IsNumeric(txtLampeggioErrori.Text) Then
            txtLampeggioErrori.Text = "2500"

            LampeggioErrori = Val(txtLampeggioErrori.Text)
            Exit Sub
        End If

        LampeggioErrori = Val(txtLampeggioErrori.Text)

        ' "3000" triggers the message and a reset to 2500 with no save; "2500" or "1000" fall
        ' through and are written.
        If Val(txtLampeggioErrori.Text) > 2500 Then
            MsgBox("max 2500")
            txtLampeggioErrori.Text = "2500"
            LampeggioErrori = Val(txtLampeggioErrori.Text)
            Exit Sub
        End If

        REGISTRA_CONFIGURAZIONE_LAMPEGGIO_ERRORI()
    End Sub
    Sub REGISTRA_CONFIGURAZIONE_LAMPEGGIO_ERRORI()
        ' Writes LampeggioErrori as an unquoted value into CONF row Id = 1.
        SQ_CON_CONF = New SQLiteConnection(File_DB_CONF)
        Try
            SQ_CON_CONF.Open()
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand
            SQ_CMD_CONF.CommandText = "SELECT LampeggioErrori FROM CONF;"
            SQ_CMD_CONF.ExecuteNonQuery()
            SQ_CMD_CONF.CommandText = "UPDATE CONF SET LampeggioErrori = " & LampeggioErrori & " "
            SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "WHERE Id = 1; "
            SQ_CMD_CONF.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show("Errore su registra LampeggioErrori" & vbCrLf & Now & vbCrLf & ex.Message)
        Finally
            If Not IsNothing(SQ_CON_CONF) Then
                SQ_CON_CONF.Close()
            End If
        End Try
    End Sub
#End Region

#Region "-- VERBOSE ABILITATO --"

    Private Sub chkverboseabilitato_CheckedChanged(sender As Object, e As EventArgs) Handles chkVerboseAbilitato.CheckedChanged
        ' VerboseAbilitato takes the checkbox state before the save routine concatenates it into
        ' the UPDATE.
        VerboseAbilitato = chkVerboseAbilitato.CheckState
        REGISTRA_CONFIGURAZIONE_VERBOSE()
    End Sub

    Sub REGISTRA_CONFIGURAZIONE_VERBOSE()

        ' Same pattern: new connection, UPDATE of VerboseAbilitato on row Id = 1, error shown in a
        ' MessageBox, connection closed in Finally.
        SQ_CON_CONF = New SQLiteConnection(File_DB_CONF)
        Try
            SQ_CON_CONF.Open()
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand
            SQ_CMD_CONF.CommandText = "SELECT VerboseAbilitato FROM CONF;"
            SQ_CMD_CONF.ExecuteNonQuery()
            SQ_CMD_CONF.CommandText = "UPDATE CONF SET VerboseAbilitato = " & VerboseAbilitato & " "
            SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "WHERE Id = 1; "
            SQ_CMD_CONF.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show("Errore su REGISTRA_CONFIGURAZIONE_VERBOSE" & vbCrLf & Now & vbCrLf & ex.Message)
        Finally
            If Not IsNothing(SQ_CON_CONF) Then
                SQ_CON_CONF.Close()
            End If
        End Try

    End Sub

#End Region

#Region "-- MEMORIZZA POSIZIONE FORM --"

    Private Sub chkMemorizzaPosizioneForm_CheckedChanged(sender As Object, e As EventArgs) Handles chkMemorizzaPosizioneForm.CheckedChanged
        ' MemorizzaPosizioneForm is updated first because REGISTRA_CONFIGURAZIONE_MEMOFORM reads
        ' the variable.
        MemorizzaPosizioneForm = chkMemorizzaPosizioneForm.CheckState
        REGISTRA_CONFIGURAZIONE_MEMOFORM()
    End Sub

    Sub REGISTRA_CONFIGURAZIONE_MEMOFORM()
        ' Writes MemorizzaPosizioneForm to CONF row Id = 1 with the same connection handling as
        ' the other routines.
        SQ_CON_CONF = New SQLiteConnection(File_DB_CONF)
        Try
            SQ_CON_CONF.Open()
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand
            SQ_CMD_CONF.CommandText = "SELECT MemorizzaPosizioneForm FROM CONF;"
            SQ_CMD_CONF.ExecuteNonQuery()
            SQ_CMD_CONF.CommandText = "UPDATE CONF SET MemorizzaPosizioneForm = " & MemorizzaPosizioneForm & " "
            SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "WHERE Id = 1; "
            SQ_CMD_CONF.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show("Errore su registra MemorizzaPosizioneForm" & vbCrLf & Now & vbCrLf & ex.Message)
        Finally
            If Not IsNothing(SQ_CON_CONF) Then
                SQ_CON_CONF.Close()
            End If
        End Try
    End Sub

#End Region

#Region " -- SOGLIA CORRENTE AMPERE -- "

    Private Sub cmbSogliaC_Ampere_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbIndiceSogliaC_Ampere.SelectedIndexChanged
        ' The variable receives the selected item, while the save routine stores the selected
        ' index, so the database holds a position in the list rather than the displayed value.
        SogliaC_Ampere = cmbIndiceSogliaC_Ampere.SelectedItem
        REGISTRA_CONFIGURAZIONE_SOGLIA_C_AMPERE()
    End Sub

    Sub REGISTRA_CONFIGURAZIONE_SOGLIA_C_AMPERE()

        SQ_CON_CONF = New SQLiteConnection(File_DB_CONF)
        Try
            SQ_CON_CONF.Open()
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand
            SQ_CMD_CONF.CommandText = "SELECT IndiceSogliaC_Ampere FROM CONF;"
            SQ_CMD_CONF.ExecuteNonQuery()
            ' The index is written quoted, as text: picking the third item stores '2'. With no
            ' selection SelectedIndex is -1 and '-1' is stored.
            SQ_CMD_CONF.CommandText = "UPDATE CONF SET IndiceSogliaC_Ampere = '" & cmbIndiceSogliaC_Ampere.SelectedIndex & "' "
            SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "WHERE Id = 1; "
            SQ_CMD_CONF.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show("Errore su registra SogliaC_Ampere" & vbCrLf & Now & vbCrLf & ex.Message)
        Finally
            If Not IsNothing(SQ_CON_CONF) Then
                SQ_CON_CONF.Close()
            End If
        End Try

    End Sub

#End Region

#Region " -- SOGLIA CORRENTE ISTERESI -- "

    Private Sub cmbSogliaC_Isteresi_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbIndiceSogliaC_Isteresi.SelectedIndexChanged
        ' As with the ampere threshold, the variable takes the item and the routine below stores
        ' its index.
        SogliaC_Isteresi = cmbIndiceSogliaC_Isteresi.SelectedItem
        REGISTRA_CONFIGURAZIONE_SOGLIA_C_ISTERESI()
    End Sub

    Sub REGISTRA_CONFIGURAZIONE_SOGLIA_C_ISTERESI()

        SQ_CON_CONF = New SQLiteConnection(File_DB_CONF)
        Try
            SQ_CON_CONF.Open()
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand
            SQ_CMD_CONF.CommandText = "SELECT IndiceSogliaC_Isteresi FROM CONF;"
            SQ_CMD_CONF.ExecuteNonQuery()
            ' Quoted index again, e.g. the first item is stored as '0'.
            SQ_CMD_CONF.CommandText = "UPDATE CONF SET IndiceSogliaC_Isteresi = '" & cmbIndiceSogliaC_Isteresi.SelectedIndex & "' "
            SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "WHERE Id = 1; "
            SQ_CMD_CONF.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show("Errore su registra SogliaC_Isteresi" & vbCrLf & Now & vbCrLf & ex.Message)
        Finally
            If Not IsNothing(SQ_CON_CONF) Then
                SQ_CON_CONF.Close()
            End If
        End Try

    End Sub

#End Region

#Region " -- SOGLIA CORRENTE ABILITATA -- "

    Private Sub chkSogliaC_Abilitata_CheckedChanged(sender As Object, e As EventArgs) Handles chkSogliaC_Abilitata.CheckedChanged

        SogliaC_Abilitata = chkSogliaC_Abilitata.CheckState
        ' When the threshold is switched on while POP_Abilitato is 0, a notice is shown; in every
        ' case the setting is saved afterwards.
        If SogliaC_Abilitata = 1 And POP_Abilitato = 0 Then
            ' WScript.Shell Popup shows the localized text EticSetup(31) with title EticSetup(32)
            ' plus " - Setup" and closes by itself after 4 seconds if not answered.
            CreateObject("WScript.Shell").Popup(EticSetup(31), 4, EticSetup(32) + " - Setup", vbOKOnly)
        End If

        REGISTRA_CONFIGURAZIONE_SOGLIA_C_ABILITATA()

    End Sub
    Sub REGISTRA_CONFIGURAZIONE_SOGLIA_C_ABILITATA()
        ' Writes SogliaC_Abilitata unquoted into row Id = 1 with the usual open, update and
        ' close-in-Finally steps.
        SQ_CON_CONF = New SQLiteConnection(File_DB_CONF)
        Try
            SQ_CON_CONF.Open()
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand
            SQ_CMD_CONF.CommandText = "SELECT SogliaC_Abilitata FROM CONF;"
            SQ_CMD_CONF.ExecuteNonQuery()
            SQ_CMD_CONF.CommandText = "UPDATE CONF SET SogliaC_Abilitata = " & SogliaC_Abilitata & " "
            SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "WHERE Id = 1; "
            SQ_CMD_CONF.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show("Errore su registra SogliaC_Abilitata" & vbCrLf & Now & vbCrLf & ex.Message)
        Finally
            If Not IsNothing(SQ_CON_CONF) Then
                SQ_CON_CONF.Close()
            End If
        End Try
    End Sub

#End Region

#Region " -- WEBAUTORUN -- "

    Private Sub chkWebAutorun_CheckedChanged(sender As Object, e As EventArgs) Handles chkWebAutorun.CheckedChanged
        ' WebAutorun is set from the checkbox before the save routine builds its UPDATE from it.
        WebAutorun = chkWebAutorun.CheckState
        REGISTRA_CONFIGURAZIONE_WEBAUTORUN()
    End Sub

    Sub REGISTRA_CONFIGURAZIONE_WEBAUTORUN()
        ' Writes WebAutorun to CONF row Id = 1; errors are shown in a MessageBox and the
        ' connection is closed in Finally.
        SQ_CON_CONF = New SQLiteConnection(File_DB_CONF)
        Try
            SQ_CON_CONF.Open()
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand
            SQ_CMD_CONF.CommandText = "SELECT WebAutorun FROM CONF;"
            SQ_CMD_CONF.ExecuteNonQuery()
            SQ_CMD_CONF.CommandText = "UPDATE CONF SET WebAutorun = " & WebAutorun & " "
            SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "WHERE Id = 1; "
            SQ_CMD_CONF.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show("Errore su registra webautorun" & vbCrLf & Now & vbCrLf & ex.Message)
        Finally
            If Not IsNothing(SQ_CON_CONF) Then
                SQ_CON_CONF.Close()
            End If
        End Try
    End Sub

#End Region

End Class
