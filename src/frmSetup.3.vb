' Saves setup-form choices into the configuration row with Id = 1 of SQLite tables and connects
' form controls to those saves. Most handlers first copy the control's value into a shared
' variable and then call a REGISTRA_ method, which reads that variable when it builds its UPDATE,
' so the assignment must come before the call. Every REGISTRA_ method opens a new connection into
' the shared SQ_CON_CONF field, rebuilds SQ_CMD_CONF, shows any exception in a message box with
' the current time, and closes the connection in Finally. The serial-port pickers place a combo
' box over a text box and swap them back once a port is chosen.
Imports System.Globalization
Imports Finisar
Imports Microsoft.VisualBasic.PowerPacks

Partial Public Class frmSetup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes TipoCom and NumeroComStringa into the CONF row with Id = 1; the caller must set both
    ''' variables first.
    ''' </summary>
    Public Sub REGISTRA_CONFIGURAZIONE_SERIALE()

        ' Replaces whatever connection SQ_CON_CONF held before; the other REGISTRA_ methods share
        ' this field, so they must not overlap.
        SQ_CON_CONF = New SQLite.SQLiteConnection(File_DB_CONF)

        Try
            SQ_CON_CONF.Open()

            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand()

            SQ_CMD_CONF.CommandText = "Select TipoCom, NumeroComStringa FROM CONF;"
            SQ_CMD_CONF.ExecuteNonQuery()

            ' TipoCom is concatenated without quotes, so its text form must be a valid SQL
            ' literal; if no row has Id = 1 the UPDATE changes nothing and raises no error.
            SQ_CMD_CONF.CommandText = "UPDATE CONF Set TipoCom = " & TipoCom & ", "
            ' Single quotes are doubled so the value stays inside the SQL string literal, e.g.
            ' COM'3 is written as 'COM''3'.
            SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "NumeroComStringa = '" & Replace(NumeroComStringa, "'", "''") & "' "
            SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "WHERE Id = 1; "
            SQ_CMD_CONF.ExecuteNonQuery()
        Catch ex As Exception
            ' Any failure in Open or in either ExecuteNonQuery ends up here, so the form stays
            ' usable and the stored value simply remains unchanged.
            MessageBox.Show("Errore su registra configurazione seriale" & vbCrLf & Now & vbCrLf & ex.Message)
        Finally
            ' Runs whether or not the UPDATE succeeded, so no connection is left open after an
            ' error.
            If Not IsNothing(SQ_CON_CONF) Then SQ_CON_CONF.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Same pattern as the CONF save, but it targets the BMV table and also writes BMV_GraNum,
    ''' which none of the handlers below set.
    ''' </summary>
    Public Sub REGISTRA_CONFIGURAZIONE_BMV_SERIALE()

        SQ_CON_CONF = New SQLite.SQLiteConnection(File_DB_CONF)

        Try
            SQ_CON_CONF.Open()

            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand()

            SQ_CMD_CONF.CommandText = "SELECT BMV_Abilitato, BMV_NumeroComStringa FROM BMV;"
            SQ_CMD_CONF.ExecuteNonQuery()

            SQ_CMD_CONF.CommandText = "UPDATE BMV SET "
            ' BMV_Abilitato and BMV_GraNum go in as bare literals, while only the port string is
            ' quoted and escaped.
            SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "BMV_Abilitato = " & BMV_Abilitato & ", "
            SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "BMV_NumeroComStringa  = '" & Replace(BMV_NumeroComStringa, "'", "''") & "', "
            SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "BMV_GraNum = " & BMV_GraNum & " "
            SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "WHERE Id = 1; "
            SQ_CMD_CONF.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show("Errore su BMV registra configurazione seriale" & vbCrLf & Now & vbCrLf & ex.Message)
        Finally
            If Not IsNothing(SQ_CON_CONF) Then SQ_CON_CONF.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Saves LITIO_Abilitato and the LITIO port string to row Id = 1 of the LITIO table.
    ''' </summary>
    Public Sub REGISTRA_CONFIGURAZIONE_LITIO_SERIALE()

        SQ_CON_CONF = New SQLite.SQLiteConnection(File_DB_CONF)

        Try
            SQ_CON_CONF.Open()

            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand()

            SQ_CMD_CONF.CommandText = "SELECT LITIO_Abilitato, LITIO_NumeroComStringa FROM LITIO;"
            SQ_CMD_CONF.ExecuteNonQuery()

            SQ_CMD_CONF.CommandText = "UPDATE LITIO SET "
            SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "LITIO_Abilitato = " & LITIO_Abilitato & ", "
            SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "LITIO_NumeroComStringa  = '" & Replace(LITIO_NumeroComStringa, "'", "''") & "' "
            SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "WHERE Id = 1; "
            SQ_CMD_CONF.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show("Errore su LITIO registra configurazione seriale" & vbCrLf & Now & vbCrLf & ex.Message)
        Finally
            If Not IsNothing(SQ_CON_CONF) Then SQ_CON_CONF.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Saves the PYL enable flag and port string to row Id = 1 of the PYLONTECH table.
    ''' </summary>
    Public Sub REGISTRA_CONFIGURAZIONE_PYL_SERIALE()

        SQ_CON_CONF = New SQLite.SQLiteConnection(File_DB_CONF)

        Try
            SQ_CON_CONF.Open()

            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand()

            SQ_CMD_CONF.CommandText = "SELECT PYL_Abilitato, PYL_NumeroComStringa FROM PYLONTECH;"
            SQ_CMD_CONF.ExecuteNonQuery()

            SQ_CMD_CONF.CommandText = "UPDATE PYLONTECH SET "
            SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "PYL_Abilitato = " & PYL_Abilitato & ", "
            SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "PYL_NumeroComStringa  = '" & Replace(PYL_NumeroComStringa, "'", "''") & "' "
            SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "WHERE Id = 1; "
            SQ_CMD_CONF.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show("Errore su PYLONTECH registra configurazione seriale" & vbCrLf & Now & vbCrLf & ex.Message)
        Finally
            If Not IsNothing(SQ_CON_CONF) Then SQ_CON_CONF.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Saves RRM_Abilitato and the OrarioRestartRilascioMemoria time text to the CONF row; nothing
    ''' in this file assigns them, so callers set them first.
    ''' </summary>
    Public Sub REGISTRA_CONFIGURAZIONE_RESTART_RILASCIO_MEMORIA()
        SQ_CON_CONF = New SQLite.SQLiteConnection(File_DB_CONF)

        Try
            SQ_CON_CONF.Open()

            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand()

            SQ_CMD_CONF.CommandText = "Select RRM_Abilitato, OrarioRestartRilascioMemoria FROM CONF;"
            SQ_CMD_CONF.ExecuteNonQuery()

            SQ_CMD_CONF.CommandText = "UPDATE CONF Set RRM_Abilitato = " & RRM_Abilitato & ", "
            ' The time is stored as quoted text exactly as held in the variable, with only quote
            ' escaping and no format check.
            SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "OrarioRestartRilascioMemoria = '" & Replace(OrarioRestartRilascioMemoria, "'", "''") & "' "
            SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "WHERE Id = 1; "
            SQ_CMD_CONF.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show("Errore su registra configurazione restart rilascio memoria" & vbCrLf & Now & vbCrLf & ex.Message)
        Finally
            If Not IsNothing(SQ_CON_CONF) Then SQ_CON_CONF.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Places the port combo box at the text box's position and hides the text box, so the list
    ''' appears in the same spot.
    ''' </summary>
    Private Sub txtNumeroComStringa_Click(sender As Object, e As EventArgs) Handles txtNumeroComStringa.Click

        cmbSerialiDisponibili.Left = txtNumeroComStringa.Left
        cmbSerialiDisponibili.Top = txtNumeroComStringa.Top
        cmbSerialiDisponibili.Visible = True
        txtNumeroComStringa.Visible = False

    End Sub
    ''' <summary>
    ''' Runs only when the user commits a choice, not when code sets the selection, so loading the
    ''' form does not trigger a save.
    ''' </summary>
    Private Sub cmbSerialiDisponibili_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbSerialiDisponibili.SelectionChangeCommitted

        ' SelectedItem is an Object, so the assignments below depend on implicit conversion to
        ' String.
        cmbSerialiDisponibili.Text = cmbSerialiDisponibili.SelectedItem
        txtNumeroComStringa.Text = cmbSerialiDisponibili.SelectedItem
        txtNumeroComStringa.ForeColor = BluScuro
        ' TxRx keeps the item as selected, while NumeroComStringa gets a trimmed copy; only the
        ' trimmed value is saved.
        TxRx = cmbSerialiDisponibili.SelectedItem
        NumeroComStringa = Trim(cmbSerialiDisponibili.SelectedItem)
        ' Reverses the swap from the Click handler so the text box shows the newly chosen port.
        cmbSerialiDisponibili.Visible = False
        txtNumeroComStringa.Visible = True
        ' Called last so the UPDATE reads the NumeroComStringa just assigned.
        REGISTRA_CONFIGURAZIONE_SERIALE()

    End Sub

    ''' <summary>
    ''' BMV version of the overlay; it pairs with
    ''' cmbBMV_SerialiDisponibili_SelectionChangeCommitted, which swaps the controls back.
    ''' </summary>
    Private Sub txtBMV_NumeroComStringa_Click(sender As Object, e As EventArgs) Handles txtBMV_NumeroComStringa.Click

        cmbBMV_SerialiDisponibili.Left = txtBMV_NumeroComStringa.Left
        cmbBMV_SerialiDisponibili.Top = txtBMV_NumeroComStringa.Top
        cmbBMV_SerialiDisponibili.Visible = True
        txtBMV_NumeroComStringa.Visible = False

    End Sub
    ''' <summary>
    ''' LITIO version of the same combo-over-text-box swap.
    ''' </summary>
    Private Sub txtLITIO_NumeroComStringa_Click(sender As Object, e As EventArgs) Handles txtLITIO_NumeroComStringa.Click

        cmbLITIO_SerialiDisponibili.Left = txtLITIO_NumeroComStringa.Left
        cmbLITIO_SerialiDisponibili.Top = txtLITIO_NumeroComStringa.Top
        cmbLITIO_SerialiDisponibili.Visible = True
        txtLITIO_NumeroComStringa.Visible = False

    End Sub
    ''' <summary>
    ''' PYL version of the same combo-over-text-box swap.
    ''' </summary>
    Private Sub txtPYL_NumeroComStringa_Click(sender As Object, e As EventArgs) Handles txtPYL_NumeroComStringa.Click

        cmbPYL_SerialiDisponibili.Left = txtPYL_NumeroComStringa.Left
        cmbPYL_SerialiDisponibili.Top = txtPYL_NumeroComStringa.Top
        cmbPYL_SerialiDisponibili.Visible = True
        txtPYL_NumeroComStringa.Visible = False

    End Sub
    ''' <summary>
    ''' Mirrors the main port handler, setting the BMV_ variables before
    ''' REGISTRA_CONFIGURAZIONE_BMV_SERIALE reads them.
    ''' </summary>
    Private Sub cmbBMV_SerialiDisponibili_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbBMV_SerialiDisponibili.SelectionChangeCommitted

        cmbBMV_SerialiDisponibili.Text = cmbBMV_SerialiDisponibili.SelectedItem
        txtBMV_NumeroComStringa.Text = cmbBMV_SerialiDisponibili.SelectedItem
        txtBMV_NumeroComStringa.ForeColor = BluScuro
        BMV_TxRx = cmbBMV_SerialiDisponibili.SelectedItem
        BMV_NumeroComStringa = Trim(cmbBMV_SerialiDisponibili.SelectedItem)
        cmbBMV_SerialiDisponibili.Visible = False
        txtBMV_NumeroComStringa.Visible = True
        REGISTRA_CONFIGURAZIONE_BMV_SERIALE()

    End Sub
    ''' <summary>
    ''' Mirrors the main port handler for the LITIO variables and table.
    ''' </summary>
    Private Sub cmbLITIO_SerialiDisponibili_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbLITIO_SerialiDisponibili.SelectionChangeCommitted

        cmbLITIO_SerialiDisponibili.Text = cmbLITIO_SerialiDisponibili.SelectedItem
        txtLITIO_NumeroComStringa.Text = cmbLITIO_SerialiDisponibili.SelectedItem
        txtLITIO_NumeroComStringa.ForeColor = BluScuro
        LITIO_TxRx = cmbLITIO_SerialiDisponibili.SelectedItem
        LITIO_NumeroComStringa = Trim(cmbLITIO_SerialiDisponibili.SelectedItem)
        cmbLITIO_SerialiDisponibili.Visible = False
        txtLITIO_NumeroComStringa.Visible = True
        REGISTRA_CONFIGURAZIONE_LITIO_SERIALE()

    End Sub
    ''' <summary>
    ''' Mirrors the main port handler for the PYL variables and table.
    ''' </summary>
    Private Sub cmbPYL_SerialiDisponibili_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbPYL_SerialiDisponibili.SelectionChangeCommitted

        cmbPYL_SerialiDisponibili.Text = cmbPYL_SerialiDisponibili.SelectedItem
        txtPYL_NumeroComStringa.Text = cmbPYL_SerialiDisponibili.SelectedItem
        txtPYL_NumeroComStringa.ForeColor = BluScuro
        PYL_TxRx = cmbPYL_SerialiDisponibili.SelectedItem
        PYL_NumeroComStringa = Trim(cmbPYL_SerialiDisponibili.SelectedItem)
        cmbPYL_SerialiDisponibili.Visible = False
        txtPYL_NumeroComStringa.Visible = True
        REGISTRA_CONFIGURAZIONE_PYL_SERIALE()

    End Sub
    ''' <summary>
    ''' Show is modeless, so dimming and disabling this form is what stops input here while
    ''' frmParametriVolt is open.
    ''' </summary>
    Private Sub btnParametriVolt_Click(sender As Object, e As EventArgs) Handles btnParametriVolt.Click

        Opacity = 0.7
        Enabled = False
        frmParametriVolt.Show()
    End Sub
    ''' <summary>
    ''' Same dim-and-disable pattern before showing frmParametriFlag.
    ''' </summary>
    Private Sub btnParametriFlag_Click(sender As Object, e As EventArgs) Handles btnParametriFlag.Click

        Opacity = 0.7
        Enabled = False
        frmParametriFlag.Show()
    End Sub
    ''' <summary>
    ''' Keeps two values: FineTuning holds the parsed number for use at run time, and the database
    ''' stores only the list position.
    ''' </summary>
    Private Sub cmbFineTuningProcon_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbIndiceFineTuning.SelectedIndexChanged

        ' The en-US culture makes a dot the decimal separator on any system locale, e.g. "0.95"
        ' parses as 0.95; text that is not a number throws here, outside any Try.
        FineTuning = Double.Parse(cmbIndiceFineTuning.Text, New CultureInfo("en-US"))
        REGISTRA_CONFIGURAZIONE_FINE_TUNING()

    End Sub
    Public Sub REGISTRA_CONFIGURAZIONE_FINE_TUNING()

        SQ_CON_CONF = New SQLite.SQLiteConnection(File_DB_CONF)

        Try
            SQ_CON_CONF.Open()

            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand()

            SQ_CMD_CONF.CommandText = "SELECT IndiceFineTuning FROM CONF;"
            SQ_CMD_CONF.ExecuteNonQuery()

            ' Stores SelectedIndex as quoted text, not the parsed number, e.g. choosing item
            ' "0.95" at index 2 stores '2'.
            SQ_CMD_CONF.CommandText = "UPDATE CONF SET IndiceFineTuning = '" & cmbIndiceFineTuning.SelectedIndex & "' "
            SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "WHERE Id = 1; "
            SQ_CMD_CONF.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show("Errore su registra fine tuning" & vbCrLf & Now & vbCrLf & ex.Message)
        Finally
            If Not IsNothing(SQ_CON_CONF) Then SQ_CON_CONF.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Delegates to REGISTRA_CONFIGURAZIONE_LINGUAGGIO, which reads the language value itself.
    ''' </summary>
    Private Sub cmbLinguaggio_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLinguaggio.SelectedIndexChanged

        REGISTRA_CONFIGURAZIONE_LINGUAGGIO()

    End Sub
    Private Sub chkAutorun_CheckedChanged(sender As Object, e As EventArgs) Handles chkAutorun.CheckedChanged

        ' CheckState is an enum (Unchecked 0, Checked 1, Indeterminate 2), so its numeric value is
        ' what reaches Autorun.
        Autorun = chkAutorun.CheckState
        REGISTRA_CONFIGURAZIONE_AUTORUN()

    End Sub
    Public Sub REGISTRA_CONFIGURAZIONE_AUTORUN()

        SQ_CON_CONF = New SQLite.SQLiteConnection(File_DB_CONF)

        Try

            SQ_CON_CONF.Open()

            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand()

            SQ_CMD_CONF.CommandText = "SELECT Autorun FROM CONF;"
            SQ_CMD_CONF.ExecuteNonQuery()

            ' Autorun is written without quotes, so it is stored as its converted literal, e.g. 1
            ' when the box is checked.
            SQ_CMD_CONF.CommandText = "UPDATE CONF SET Autorun = " & Autorun & " "
            SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "WHERE Id = 1; "
            SQ_CMD_CONF.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show("Errore su registra autorun" & vbCrLf & Now & vbCrLf & ex.Message)
        Finally
            If Not IsNothing(SQ_CON_CONF) Then SQ_CON_CONF.Close()
        End Try

    End Sub
    Private Sub txtWebNome_LostFocus(sender As Object, e As EventArgs) Handles txtWebNome.LostFocus

        ' Spaces become underscores before the length check, e.g. "Casa Mare Nord Est" becomes
        ' "Casa_Mare_Nord_Est".
        txtWebNome.Text = Replace(txtWebNome.Text, Chr(32), "_")
        WebNome = txtWebNome.Text

        ' Cuts the name to 12 characters and writes it back to the box, so "Casa_Mare_Nord_Est"
        ' becomes "Casa_Mare_No".
        If WebNome.Length > 12 Then
            WebNome = WebNome.Substring(0, 12)
            txtWebNome.Text = WebNome
        End If

        ' Saves locally first, then sends the name to the cloud; the send still runs even if the
        ' local save showed an error.
        REGISTRA_CONFIGURAZIONE_WEBNOME()
        INVIA_AL_CLOUD_CONFIGURAZIONE_WEBNOME_E_LINGUAGGIO()

    End Sub
    Public Sub REGISTRA_CONFIGURAZIONE_WEBNOME()

        SQ_CON_CONF = New SQLite.SQLiteConnection(File_DB_CONF)

        Try
            SQ_CON_CONF.Open()

            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand()

            SQ_CMD_CONF.CommandText = "SELECT WebNome FROM CONF;"
            SQ_CMD_CONF.ExecuteNonQuery()

            SQ_CMD_CONF.CommandText = "UPDATE CONF SET Webnome = '" & Replace(WebNome, "'", "''") & "' "
            SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "WHERE Id = 1; "
            SQ_CMD_CONF.ExecuteNonQuery()

            ' Placed inside Try after the UPDATE, so the main form's label changes only when the
            ' save succeeded.
            frmMain.lblWebNome.Text = WebNome

        Catch ex As Exception
            MessageBox.Show("Errore su registra webnome" & vbCrLf & Now & vbCrLf & ex.Message)
        Finally
            If Not IsNothing(SQ_CON_CONF) Then SQ_CON_CONF.Close()
        End Try

    End Sub
    Private Sub txtSeriale_5535_LostFocus(sender As Object, e As EventArgs) Handles txtSeriale_5535.LostFocus

        ' Same space-to-underscore step as the web name, e.g. "AB 12" becomes "AB_12".
        txtSeriale_5535.Text = Replace(txtSeriale_5535.Text, Chr(32), "_")
        Seriale_5535 = txtSeriale_5535.Text

        ' Allows up to 20 characters here, unlike the 12-character limit on the web name.
        If Seriale_5535.Length > 20 Then
            Seriale_5535 = Seriale_5535.Substring(0, 20)
            txtSeriale_5535.Text = Seriale_5535
        End If

        REGISTRA_CONFIGURAZIONE_Seriale_5535()

    End Sub
    Public Sub REGISTRA_CONFIGURAZIONE_Seriale_5535()

        SQ_CON_CONF = New SQLite.SQLiteConnection(File_DB_CONF)

        Try
            SQ_CON_CONF.Open()

            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand()

            SQ_CMD_CONF.CommandText = "SELECT Seriale_5535 FROM CONF;"
            SQ_CMD_CONF.ExecuteNonQuery()

            SQ_CMD_CONF.CommandText = "UPDATE CONF SET Seriale_5535 = '" & Replace(Seriale_5535, "'", "''") & "' "
            SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "WHERE Id = 1; "
            SQ_CMD_CONF.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show("Errore su registra seriale_5535" & vbCrLf & Now & vbCrLf & ex.Message)
        Finally
            If Not IsNothing(SQ_CON_CONF) Then SQ_CON_CONF.Close()
        End Try

    End Sub
    Private Sub txtPortaWeb_LostFocus(sender As Object, e As EventArgs) Handles txtPortaWeb.LostFocus

        ' Any text IsNumeric rejects, including an empty box, is replaced with 8090 before it is
        ' saved.
        If Not IsNumeric(txtPortaWeb.Text) Then txtPortaWeb.Text = "8090"
        PortaWeb = txtPortaWeb.Text
        REGISTRA_CONFIGURAZIONE_PORTAWEB()

    End Sub
    Public Sub REGISTRA_CONFIGURAZIONE_PORTAWEB()

        SQ_CON_CONF = New SQLite.SQLiteConnection(File_DB_CONF)

        Try
            SQ_CON_CONF.Open()

            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand()

            SQ_CMD_CONF.CommandText = "SELECT Portaweb FROM CONF;"
            SQ_CMD_CONF.ExecuteNonQuery()

            ' Val converts the text to a number, so "8080" is stored as 8080 without quotes.
            SQ_CMD_CONF.CommandText = "UPDATE CONF SET PortaWeb = " & Val(PortaWeb) & " "
            SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "WHERE Id = 1; "
            SQ_CMD_CONF.ExecuteNonQuery()

        Catch ex As Exception
            MessageBox.Show("Errore su registra webnome" & vbCrLf & Now & vbCrLf & ex.Message)
        Finally
            If Not IsNothing(SQ_CON_CONF) Then SQ_CON_CONF.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Saves IndiceColoreWeb, which the colour-swatch click handlers set, to the CONF row.
    ''' </summary>
    Public Sub REGISTRA_COLORE_ETICHETTA_WEB()

        SQ_CON_CONF = New SQLite.SQLiteConnection(File_DB_CONF)

        Try
            SQ_CON_CONF.Open()

            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand()

            SQ_CMD_CONF.CommandText = "SELECT IndiceColoreWeb FROM CONF;"
            SQ_CMD_CONF.ExecuteNonQuery()

            SQ_CMD_CONF.CommandText = "UPDATE CONF SET IndiceColoreWeb = " & IndiceColoreWeb & " "
            SQ_CMD_CONF.CommandText = SQ_CMD_CONF.CommandText & "WHERE Id = 1; "
            SQ_CMD_CONF.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show("Errore su registra etichetta coloreweb" & vbCrLf & Now & vbCrLf & ex.Message)
        Finally
            If Not IsNothing(SQ_CON_CONF) Then SQ_CON_CONF.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Marks swatch 0 as selected, applies its colour to the web-name label on frmMain, and saves
    ''' index 0.
    ''' </summary>
    Private Sub rcsColoreWeb0_Click(sender As Object, e As EventArgs) Handles rcsColoreWeb0.Click

        ' A solid fill marks the chosen swatch, and the other three drop to a 10% pattern, so only
        ' one swatch appears selected at a time.
        rcsColoreWeb0.FillStyle = FillStyle.Solid
        rcsColoreWeb1.FillStyle = FillStyle.Percent10
        rcsColoreWeb2.FillStyle = FillStyle.Percent10
        rcsColoreWeb3.FillStyle = FillStyle.Percent10
        IndiceColoreWeb = 0
        ' The label takes the swatch's BackColor right away, before the save, so it changes even
        ' if the save fails.
        frmMain.lblWebNome.BackColor = rcsColoreWeb0.BackColor
        REGISTRA_COLORE_ETICHETTA_WEB()
    End Sub

End Class
