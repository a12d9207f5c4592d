''' <summary>
''' A diagnostic window that sends either a preset or a typed command to the inverter through
''' frmMain.NEW_PREPARA_INVIO_DATI_A_INVERTER. Before each send it sets the shared Provenienza,
''' ProvenienzaRoutine and txtDatiInOut_VARIABILE values, so the send routine can tell that the call
''' came from this form. Its labels come from the EticTool array. A notice shows for eight seconds
''' after opening, and a "copied" label shows for three seconds after the ListBox1 log is copied.
''' Pressing the return button restores frmMain and clears Provenienza.
''' </summary>
Public Class frmTool

    Private Sub frmTool_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Text = VersioneCompleta & " - Tool"

        Call CenterToScreen()

        Provenienza = "TOOL"

        Call ETICHETTE_TOOL()

        lblFirmware.Text = FirmwareMAIN & " - " & FirmwareSEC
        lblAvviso.Left = 219
        lblAvviso.Top = 400
        lblLogCopiato.Visible = False
        TimerLogCopiato.Interval = 3000
        TimerLogCopiato.Enabled = False
        TimerAvviso.Interval = 8000
        TimerAvviso.Enabled = True
        ' This overrides the 219/400 position set above, so the notice sits where the "copied"
        ' label appears; the copy handler hides the notice whenever it shows that label.
        lblAvviso.Left = lblLogCopiato.Left
        lblAvviso.Top = lblLogCopiato.Top
        lblAvviso.Visible = True

        ' The QPIGS2 option is offered only when QtyRegolatori is 2 or 3.
        If QtyRegolatori = 2 Or QtyRegolatori = 3 Then rdbQPIGS2.Visible = True Else rdbQPIGS2.Visible = False

        ' This builds a two-row column ruler. The top row marks each tens position and the bottom
        ' row gives the units digit, so column 23 reads "2" above "3".
        lblRighello.Text = "         1         2         3         4" &
            "         5         6         7         8" &
            "         9         0         1" & vbCrLf

        lblRighello.Text &= "1234567890123456789012345678901234567890" &
            "1234567890123456789012345678901234567890" &
            "123456789012345"


    End Sub

    Private Sub cmdTornaMainDaTool_Click(sender As Object, e As EventArgs) Handles cmdTornaMainDaTool.Click

        ' Sets frmMain back to full opacity and enables it again, so it is usable once this form
        ' closes.
        frmMain.Opacity = 1
        frmMain.Enabled = True
        Provenienza = ""
        Close()

    End Sub

    Private Sub cmdComandoPreimpostato_Click(sender As Object, e As EventArgs) Handles cmdComandoPreimpostato.Click

        Provenienza = "TOOL"
        ProvenienzaRoutine = "TOOL_GO"
        txtDatiInOut_VARIABILE = String.Empty

        ' Each option is tested separately, and the command name of each checked one is passed on.
        If rdbQPIRI.Checked = True Then frmMain.NEW_PREPARA_INVIO_DATI_A_INVERTER("QPIRI")

        If rdbQPIGS.Checked = True Then frmMain.NEW_PREPARA_INVIO_DATI_A_INVERTER("QPIGS")

        If rdbQPIGS2.Checked = True Then frmMain.NEW_PREPARA_INVIO_DATI_A_INVERTER("QPIGS2")

        If rdbPOP00.Checked = True Then frmMain.NEW_PREPARA_INVIO_DATI_A_INVERTER("POP00")
        If rdbPOP01.Checked = True Then frmMain.NEW_PREPARA_INVIO_DATI_A_INVERTER("POP01")
        If rdbPOP02.Checked = True Then frmMain.NEW_PREPARA_INVIO_DATI_A_INVERTER("POP02")

        If rdbPCP00.Checked = True Then frmMain.NEW_PREPARA_INVIO_DATI_A_INVERTER("PCP00")
        If rdbPCP01.Checked = True Then frmMain.NEW_PREPARA_INVIO_DATI_A_INVERTER("PCP01")
        If rdbPCP02.Checked = True Then frmMain.NEW_PREPARA_INVIO_DATI_A_INVERTER("PCP02")
        If rdbPCP03.Checked = True Then frmMain.NEW_PREPARA_INVIO_DATI_A_INVERTER("PCP03")

        If rdbQVFW.Checked = True Then frmMain.NEW_PREPARA_INVIO_DATI_A_INVERTER("QVFW")

        If rdbQPIWS.Checked = True Then frmMain.NEW_PREPARA_INVIO_DATI_A_INVERTER("QPIWS")

    End Sub

    Private Sub cmdCTRL_C_Click(sender As Object, e As EventArgs) Handles cmdCTRL_C.Click

        Dim clipstr As String = ""

        ' The clipboard is cleared first, so copying an empty log leaves it empty and shows
        ' EticTool(7) instead of EticTool(5).
        Clipboard.Clear()

        For i As Integer = 0 To ListBox1.Items.Count - 1
            clipstr &= Trim(CStr(ListBox1.Items(i))) & vbCrLf
        Next

        ' Started in both branches so the label hides after 3000 ms.
        TimerLogCopiato.Enabled = True

        If clipstr.Length = 0 Then
            lblLogCopiato.Visible = True
            lblLogCopiato.Text = EticTool(7)
            lblAvviso.Visible = False
        Else
            lblLogCopiato.Visible = True
            lblLogCopiato.Text = EticTool(5)
            lblAvviso.Visible = False

            Clipboard.SetText(clipstr)

        End If

    End Sub

    Private Sub cmdCancella_Click(sender As Object, e As EventArgs) Handles cmdCancella.Click

        ' The first pass empties the list, and an already empty list skips the loop body.
        For i As Integer = 0 To ListBox1.Items.Count - 1
            ListBox1.Items.Clear()
        Next

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles TimerLogCopiato.Tick

        lblLogCopiato.Visible = False
        TimerLogCopiato.Enabled = False

    End Sub

    Private Sub TimerAvviso_Tick(sender As Object, e As EventArgs) Handles TimerAvviso.Tick

        lblAvviso.Visible = False
        TimerAvviso.Enabled = False

    End Sub

    Sub ETICHETTE_TOOL()

        gpbComandoPreimpostato.Text = EticTool(2)
        gpbComandoDiretto.Text = EticTool(1)
        cmdInviaDiretto.Text = EticTool(3)
        cmdComandoPreimpostato.Text = EticTool(3)

        lblLogCopiato.Text = EticTool(5)

        ' The copy handler sets this label's final text each time it runs.
        lblLogCopiato.Text = EticTool(7)
        lblAvviso.Text = EticTool(6)

        cmdCancella.Text = EticTool(8)

    End Sub

    Private Sub cmdInviaDiretto_Click(sender As Object, e As EventArgs) Handles cmdInviaDiretto.Click

        Provenienza = "TOOL"
        ProvenienzaRoutine = "TOOL_GO"
        txtDatiInOut_VARIABILE = String.Empty
        ' The typed text is trimmed of surrounding spaces and sent unchanged otherwise.
        frmMain.NEW_PREPARA_INVIO_DATI_A_INVERTER(Trim(txtComandoDiretto.Text))

    End Sub

End Class
