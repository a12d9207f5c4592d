' Handlers on the clock form that save the PCP voltage thresholds to the configuration database
' and manage the hour-grid labels. Clicking a threshold text box hides it, shows a combo box
' preselected to the matching value, and sets Provenienza while that selection is made.
' REGISTRA_CONFIGURAZIONE_PCP_SOGLIA writes both values back and swaps the text boxes in again.
' ETICHETTE_OROLOGIO fills captions from EticOrologio and, for NumeroLinguaggio 1, relabels the 24
' hour cells in 12-hour form. Right clicks open frmIstruzioni modally on a page chosen by the
' control clicked.
Partial Public Class frmOrologio
    Inherits System.Windows.Forms.Form

    Private Sub REGISTRA_CONFIGURAZIONE_PCP_SOGLIA()
        'Prova a registrare il comando impartito sul DB di configurazione:

        Try
            ' A new connection is opened on each save and closed in Finally, so no connection
            ' stays open between calls.
            SQ_CON_CONF = New Finisar.SQLite.SQLiteConnection(File_DB_CONF)
            SQ_CON_CONF.Open()
            'CREATE NEW sqlCommand Object OR ASSIGN NEW COMMAND TEXT TO EXESTING SQL COMMAND OBJECT
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand
            ' The statement is built as text with both values as quoted SQL strings; single quotes
            ' in the text are doubled so that, for example, 12'5 is written as '12''5' and stays
            ' inside its literal.
            SQ_CMD_CONF.CommandText = "UPDATE PCP_CONF SET "
            'COMMAND TEXT IS THE SQL STATEMENTS YOU WANT TO EXECUTE ON DB
            SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "PCPMIN_Volt = '" & txtPCPMIN.Text.Replace("'", "''") & "', "
            SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "PCPMAX_Volt = '" & txtPCPMAX.Text.Replace("'", "''") & "' "
            ' Only the row with ID 1 is updated; if that row does not exist, ExecuteNonQuery
            ' changes nothing and raises no error.
            SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "WHERE ID = 1"
            'EXECUTE THE NON-QUERY SQL COMMAND
            SQ_CMD_CONF.ExecuteNonQuery()

        Catch ex As Exception
            'DISPLAY ERROR IF WE HAVE MISSED SOMETHING IN THIS PROCEDURE
            SCS("-- Errore scrittura REGISTRA_CONFIGURAZIONE_PCP_SOGLIA --" & vbNewLine _
            & Now() & vbNewLine _
             & ex.Message)

        Finally
            ' Runs whether the update worked or threw, and is guarded because the field stays
            ' Nothing if the constructor failed before any assignment.
            If Not IsNothing(SQ_CON_CONF) Then
                SQ_CON_CONF.Close()
            End If

        End Try

        ' Runs after the Try block even when the save failed, so the text boxes come back in place
        ' of the combos either way, and focus moves to the return button.
        txtPCPMIN.Visible = True
        txtPCPMAX.Visible = True
        cmbPCPMIN.Visible = False
        cmbPCPMAX.Visible = False
        cmdTornaMainDaOrologio.Focus()

    End Sub

    ''' <summary>
    ''' Every hour cell of the POP grid shows a hand cursor so it reads as clickable.
    ''' </summary>
    Private Sub POP_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblPOP00.MouseMove, lblPOP02.MouseMove, lblPOP01.MouseMove, lblPOP23.MouseMove, lblPOP22.MouseMove, lblPOP21.MouseMove, lblPOP20.MouseMove, lblPOP19.MouseMove, lblPOP18.MouseMove, lblPOP17.MouseMove, lblPOP16.MouseMove, lblPOP15.MouseMove, lblPOP14.MouseMove, lblPOP13.MouseMove, lblPOP12.MouseMove, lblPOP11.MouseMove, lblPOP10.MouseMove, lblPOP09.MouseMove, lblPOP08.MouseMove, lblPOP07.MouseMove, lblPOP06.MouseMove, lblPOP05.MouseMove, lblPOP04.MouseMove, lblPOP03.MouseMove
        CType(sender, Control).Cursor = System.Windows.Forms.Cursors.Hand
    End Sub
    ''' <summary>
    ''' The hover resets only the group box's own cursor; each label keeps the hand cursor set on
    ''' it.
    ''' </summary>
    Private Sub POP_MouseHover(sender As Object, e As System.EventArgs) Handles gpbOraPOP.MouseHover
        CType(sender, Control).Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    Private Sub PCP_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblPCP23.MouseMove, lblPCP22.MouseMove, lblPCP21.MouseMove, lblPCP20.MouseMove, lblPCP19.MouseMove, lblPCP18.MouseMove, lblPCP17.MouseMove, lblPCP16.MouseMove, lblPCP15.MouseMove, lblPCP14.MouseMove, lblPCP13.MouseMove, lblPCP12.MouseMove, lblPCP11.MouseMove, lblPCP10.MouseMove, lblPCP09.MouseMove, lblPCP08.MouseMove, lblPCP07.MouseMove, lblPCP06.MouseMove, lblPCP05.MouseMove, lblPCP04.MouseMove, lblPCP03.MouseMove, lblPCP02.MouseMove, lblPCP01.MouseMove, lblPCP00.MouseMove
        CType(sender, Control).Cursor = System.Windows.Forms.Cursors.Hand
    End Sub
    Private Sub PCP_MouseHover(sender As Object, e As System.EventArgs) Handles gpbOraPCP.MouseHover
        CType(sender, Control).Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    Private Sub PCP_AbilitazioneMouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblTipoAbilitazionePCP23.MouseMove, lblTipoAbilitazionePCP22.MouseMove, lblTipoAbilitazionePCP21.MouseMove, lblTipoAbilitazionePCP20.MouseMove, lblTipoAbilitazionePCP19.MouseMove, lblTipoAbilitazionePCP18.MouseMove, lblTipoAbilitazionePCP17.MouseMove, lblTipoAbilitazionePCP16.MouseMove, lblTipoAbilitazionePCP15.MouseMove, lblTipoAbilitazionePCP14.MouseMove, lblTipoAbilitazionePCP13.MouseMove, lblTipoAbilitazionePCP12.MouseMove, lblTipoAbilitazionePCP11.MouseMove, lblTipoAbilitazionePCP10.MouseMove, lblTipoAbilitazionePCP09.MouseMove, lblTipoAbilitazionePCP08.MouseMove, lblTipoAbilitazionePCP07.MouseMove, lblTipoAbilitazionePCP06.MouseMove, lblTipoAbilitazionePCP05.MouseMove, lblTipoAbilitazionePCP04.MouseMove, lblTipoAbilitazionePCP03.MouseMove, lblTipoAbilitazionePCP02.MouseMove, lblTipoAbilitazionePCP01.MouseMove, lblTipoAbilitazionePCP00.MouseMove
        CType(sender, Control).Cursor = System.Windows.Forms.Cursors.Hand
    End Sub

    ''' <summary>
    ''' Provenienza is set before SelectedIndex changes so any selection-change handler running
    ''' during the assignment sees it, and is cleared only after a match.
    ''' </summary>
    Private Sub txtPCPMIN_Click(sender As Object, e As System.EventArgs) Handles txtPCPMIN.Click
        Provenienza = "LEGGI_CONFIGURAZIONE_PCP"
        cmbPCPMIN.Visible = True
        txtPCPMIN.Visible = False
        Dim m As Integer
        For m = 0 To cmbPCPMIN.Items.Count - 1
            ' Val compares numbers, not text, so "12" matches an item "12.0"; if nothing matches,
            ' no index is set and Provenienza keeps its value.
            If Val(txtPCPMIN.Text) = Val(cmbPCPMIN.Items(m)) Then
                cmbPCPMIN.SelectedIndex = m
                Provenienza = ""
                ' Pushing the loop variable to Count ends the loop after Next increments it, so
                ' the first matching item wins.
                m = cmbPCPMIN.Items.Count
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same steps as the MIN handler, applied to the MAX text box and combo.
    ''' </summary>
    Private Sub txtPCPMAX_Click(sender As Object, e As System.EventArgs) Handles txtPCPMAX.Click
        Provenienza = "LEGGI_CONFIGURAZIONE_PCP"
        cmbPCPMAX.Visible = True
        txtPCPMAX.Visible = False
        Dim m As Integer
        For m = 0 To cmbPCPMAX.Items.Count - 1
            If Val(txtPCPMAX.Text) = Val(cmbPCPMAX.Items(m)) Then
                cmbPCPMAX.SelectedIndex = m
                Provenienza = ""
                m = cmbPCPMAX.Items.Count
            End If
        Next
    End Sub

    Private Sub gpbPCP_Enter(sender As Object, e As System.EventArgs) Handles gpbPCP.Enter

    End Sub

    Public Sub ETICHETTE_OROLOGIO()
        ' Every caption comes from the EticOrologio array by fixed index, so the texts follow
        ' whatever language table was loaded into it.
        Me.Text = VersioneCompleta & " - " & EticOrologio(1)
        gpbPOP.Text = EticOrologio(14)
        lblTestoPOP.Text = EticOrologio(3)
        chkPOP_Abilitato.Text = EticOrologio(4)
        gpbPCP.Text = EticOrologio(5)
        gpbSoglia.Text = " " & EticOrologio(19) & " "
        gpbPCP.Text = EticOrologio(15)
        lblSituazionePCP.Text = EticOrologio(3)
        lblLegendaPCP1.Text = EticOrologio(16)
        lblLegendaPCP2.Text = EticOrologio(17)
        Label24.Text = EticOrologio(18)
        ' Only language 1 changes the hour texts; language 0 and any other value just hide the
        ' AM/PM markers and leave the hour labels as they were.
        Select Case NumeroLinguaggio
            Case 0
                lblAM_POP.Visible = False
                lblPM_POP.Visible = False
                lblAM_PCP.Visible = False
                lblPM_PCP.Visible = False
            Case 1
                lblAM_POP.Visible = True
                lblPM_POP.Visible = True
                ' Cell 00 shows 12 and cells 13 to 23 restart at 1 to 11, with the AM and PM
                ' markers telling the halves apart; cell 13 is 1 PM.
                lblPOP00.Text = "12"
                lblPOP01.Text = "1"
                lblPOP02.Text = "2"
                lblPOP03.Text = "3"
                lblPOP04.Text = "4"
                lblPOP05.Text = "5"
                lblPOP06.Text = "6"
                lblPOP07.Text = "7"
                lblPOP08.Text = "8"
                lblPOP09.Text = "9"
                lblPOP10.Text = "10"
                lblPOP11.Text = "11"
                lblPOP12.Text = "12"
                lblPOP13.Text = "1"
                lblPOP14.Text = "2"
                lblPOP15.Text = "3"
                lblPOP16.Text = "4"
                lblPOP17.Text = "5"
                lblPOP18.Text = "6"
                lblPOP19.Text = "7"
                lblPOP20.Text = "8"
                lblPOP21.Text = "9"
                lblPOP22.Text = "10"
                lblPOP23.Text = "11"
                lblAM_PCP.Visible = True
                lblPM_PCP.Visible = True
                lblPCP00.Text = "12"
                lblPCP01.Text = "1"
                lblPCP02.Text = "2"
                lblPCP03.Text = "3"
                lblPCP04.Text = "4"
                lblPCP05.Text = "5"
                lblPCP06.Text = "6"
                lblPCP07.Text = "7"
                lblPCP08.Text = "8"
                lblPCP09.Text = "9"
                lblPCP10.Text = "10"
                lblPCP11.Text = "11"
                lblPCP12.Text = "12"
                lblPCP13.Text = "1"
                lblPCP14.Text = "2"
                lblPCP15.Text = "3"
                lblPCP16.Text = "4"
                lblPCP17.Text = "5"
                lblPCP18.Text = "6"
                lblPCP19.Text = "7"
                lblPCP20.Text = "8"
                lblPCP21.Text = "9"
                lblPCP22.Text = "10"
                lblPCP23.Text = "11"
            Case Else
                lblAM_POP.Visible = False
                lblPM_POP.Visible = False
                lblAM_PCP.Visible = False
                lblPM_PCP.Visible = False
        End Select
    End Sub

    Private Sub cmdPOP_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles cmdPOP.MouseDown
        ' Only the right button is acted on; other buttons fall through the Select with no effect.
        Select Case e.Button
            Case MouseButtons.Right
                PaginaIstruzioni = "pop"
                My.Forms.frmIstruzioni.ShowDialog()
        End Select
    End Sub

    Private Sub cmdPcP_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles cmdPCP.MouseDown
        Select Case e.Button
            Case MouseButtons.Right
                PaginaIstruzioni = "pcp"
                My.Forms.frmIstruzioni.ShowDialog()
        End Select
    End Sub

    ''' <summary>
    ''' One handler serves both threshold text boxes.
    ''' </summary>
    Private Sub txtPCPMIN_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles txtPCPMIN.MouseDown, txtPCPMAX.MouseDown
        Select Case e.Button
            Case MouseButtons.Right
                ' The page key is the lowercased threshold caption, the same EticOrologio entry
                ' used for gpbSoglia, so it changes with the loaded labels.
                PaginaIstruzioni = EticOrologio(19).ToLower()
                My.Forms.frmIstruzioni.ShowDialog()
        End Select
    End Sub

    ''' <summary>
    ''' Both legend labels and both picture boxes open the same instruction page.
    ''' </summary>
    Private Sub lblLegendaPCP1_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblLegendaPCP2.MouseDown, lblLegendaPCP1.MouseDown, PictureBox1.MouseDown, PictureBox2.MouseDown
        Select Case e.Button
            Case MouseButtons.Right
                PaginaIstruzioni = "cs"
                My.Forms.frmIstruzioni.ShowDialog()
        End Select
    End Sub

    Private Sub pctOrologioSlot_Click(sender As Object, e As System.EventArgs) Handles pctOrologioSlot.Click
        ' Show returns at once, unlike the ShowDialog calls above, so dimming and disabling this
        ' form is what blocks its input while frmOrologioSlot is open.
        Opacity = 0.7
        Me.Enabled = False
        My.Forms.frmOrologioSlot.Show()
    End Sub

End Class
