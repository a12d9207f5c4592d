' Edits one plant configuration row (Id = 1) of the IMPIANTO table in a SQLite database, with the
' values held in shared Variabili fields between calls. LEGGI_TIPOLOGIA_IMPIANTO fills those
' fields from the row, and on load the form copies them into text boxes and radio buttons and sets
' its captions from EticImpianto. REGISTRA_TIPOLOGIA_IMPIANTO copies the boxes back into the
' fields and rewrites the whole row. Each radio button change and the setup button call it, so
' edits are saved as they happen. Connection, command and reader are shared fields that each
' routine reopens and closes itself.
Imports Finisar.SQLite

Public Class frmImpianto

    Private Sub frmImpianto_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.CenterToParent()

        ' The caption joins VersioneCompleta with EticImpianto(1); the EticImpianto entries used
        ' in this form are 1 to 8.
        Me.Text = VersioneCompleta & " - " & EticImpianto(1)

        txtImpiantoModelloInverter.Text = ImpiantoModelloInverter
        txtImpiantoTotWattPannelli.Text = ImpiantoTotWattPannelli

        ' Setting these boxes raises their TextChanged handlers, which check that the text is
        ' numeric.
        txtImpiantoTotAmpBatterie.Text = ImpiantoTotAmpBatterie
        txtNumBanchiBatteria.Text = ImpiantoNumBanchiBatteria

        ' Setting a radio button's Checked raises CheckedChanged, whose handler saves through
        ' REGISTRA_TIPOLOGIA_IMPIANTO. That save reads the text boxes, so they must be filled
        ' before this call, or the row would be written with empty text.
        RADIO_BUTTON_BATTERIA()

        ETICHETTE_IMPIANTO()

    End Sub

    Private Sub Setup_Click(sender As Object, e As EventArgs) Handles btnSetup.Click

        ' Saving comes first so the box contents reach the shared fields and the database before
        ' the form closes.
        REGISTRA_TIPOLOGIA_IMPIANTO()

        frmSetup.Opacity = 1
        frmSetup.Enabled = True

        Variabili.Provenienza = ""

        Me.Close()

    End Sub

    Sub LEGGI_TIPOLOGIA_IMPIANTO()

        ' Provenienza names this routine while it runs. It is cleared at the end even after an
        ' error, because the catch shows a message and does not rethrow.
        Variabili.Provenienza = "LEGGI_TIPOLOGIA_IMPIANTO"

        Variabili.SQ_CON_CONF = New SQLiteConnection(File_DB_CONF)
        ' Clearing the reader first keeps the Finally block from closing a reader left by an
        ' earlier call if Open or ExecuteReader fails.
        Variabili.SQ_READ_CONF = Nothing
        Try
            SQ_CON_CONF.Open()
            Variabili.SQ_CMD_CONF = New SQLiteCommand("Select * FROM IMPIANTO WHERE Id = 1", SQ_CON_CONF)
            Variabili.SQ_READ_CONF = SQ_CMD_CONF.ExecuteReader
            ' The result of Read is not tested. If no row has Id 1, the first column access
            ' throws, and the shared fields keep their earlier values.
            SQ_READ_CONF.Read()

            ' The first failing column ends the Try, so the columns after it are not read.
            Variabili.ImpiantoModelloInverter = SQ_READ_CONF("ImpiantoModelloInverter")
            Variabili.ImpiantoVoltInverter = SQ_READ_CONF("ImpiantoVoltInverter")
            Variabili.ImpiantoTotWattPannelli = SQ_READ_CONF("ImpiantoTotWattPannelli")
            Variabili.ImpiantoQtyBatteriePerBanco = SQ_READ_CONF("ImpiantoQtyBatteriePerBanco")
            Variabili.ImpiantoNumBanchiBatteria = SQ_READ_CONF("ImpiantoNumBanchiBatteria")
            Variabili.ImpiantoTotAmpBatterie = SQ_READ_CONF("ImpiantoTotAmpBatterie")

        Catch ex As Exception
            MessageBox.Show("Errore su lettura LEGGI_TIPOLOGIA_IMPIANTO" & vbCrLf & Now & vbCrLf & ex.Message)
        Finally
            If Not IsNothing(SQ_READ_CONF) Then
                SQ_READ_CONF.Close()
            End If
            If Not IsNothing(SQ_CON_CONF) Then
                SQ_CON_CONF.Close()
            End If
        End Try
        Variabili.Provenienza = ""

    End Sub

    Public Sub REGISTRA_TIPOLOGIA_IMPIANTO()

        ' The model text is copied outside the Try because a string assignment cannot fail
        ' conversion.
        Variabili.ImpiantoModelloInverter = txtImpiantoModelloInverter.Text

        Variabili.SQ_CON_CONF = New SQLiteConnection(File_DB_CONF)
        Try
            ' If a box fails conversion here, the routine stops before the connection opens. The
            ' row keeps its stored values, but the model name in memory has already changed.
            Variabili.ImpiantoTotWattPannelli = txtImpiantoTotWattPannelli.Text
            Variabili.ImpiantoTotAmpBatterie = txtImpiantoTotAmpBatterie.Text
            Variabili.ImpiantoNumBanchiBatteria = txtNumBanchiBatteria.Text
            Variabili.SQ_CON_CONF.Open()

            Variabili.SQ_CMD_CONF = SQ_CON_CONF.CreateCommand
            SQ_CMD_CONF.CommandText = "Select * FROM IMPIANTO;"
            SQ_CMD_CONF.ExecuteNonQuery()

            SQ_CMD_CONF.CommandText = "UPDATE IMPIANTO Set "
            ' Doubling single quotes keeps text with an apostrophe inside the SQL literal, e.g.
            ' l'inverter becomes 'l''inverter'.
            SQ_CMD_CONF.CommandText += "ImpiantoModelloInverter = '" & Replace(Variabili.ImpiantoModelloInverter, "'", "''") & "', "
            ' The volt value comes from the radio buttons (12, 24 or 48) and is written as quoted
            ' text.
            SQ_CMD_CONF.CommandText += "ImpiantoVoltInverter = '" & Replace(Variabili.ImpiantoVoltInverter, "'", "''") & "', "
            ' Numeric columns are joined in unquoted; they are Integers filled from the boxes above,
            ' so empty or non-numeric text fails that conversion and the catch shows the message.
            SQ_CMD_CONF.CommandText += "ImpiantoTotWattPannelli = " & Variabili.ImpiantoTotWattPannelli & ", "
            SQ_CMD_CONF.CommandText += "ImpiantoQtyBatteriePerBanco = " & Variabili.ImpiantoQtyBatteriePerBanco & ", "
            SQ_CMD_CONF.CommandText += "ImpiantoNumBanchiBatteria = " & Variabili.ImpiantoNumBanchiBatteria & ", "
            SQ_CMD_CONF.CommandText += "ImpiantoTotAmpBatterie = " & Variabili.ImpiantoTotAmpBatterie & " "
            ' Only row Id 1 is changed. If that row is absent, the update affects nothing and
            ' raises no error.
            SQ_CMD_CONF.CommandText += "WHERE Id = 1; "
            SQ_CMD_CONF.ExecuteNonQuery()

        Catch ex As Exception
            MessageBox.Show("Errore su registra tipologia impianto" & vbCrLf & Now & vbCrLf & ex.Message)
        Finally
            If Not IsNothing(SQ_CON_CONF) Then
                SQ_CON_CONF.Close()
            End If
        End Try


    End Sub

    ''' <summary>
    ''' Writes only the volt column of row 1. It follows the same open, update and close pattern as
    ''' the full save.
    ''' </summary>
    Public Sub REGISTRA_VOLT_IMPIANTO()

        Variabili.SQ_CON_CONF = New SQLiteConnection(File_DB_CONF)
        Try
            Variabili.SQ_CON_CONF.Open()

            Variabili.SQ_CMD_CONF = SQ_CON_CONF.CreateCommand
            SQ_CMD_CONF.CommandText = "Select * FROM IMPIANTO;"
            SQ_CMD_CONF.ExecuteNonQuery()

            SQ_CMD_CONF.CommandText = "UPDATE IMPIANTO Set "
            SQ_CMD_CONF.CommandText += "ImpiantoVoltInverter = '" & Replace(Variabili.ImpiantoVoltInverter, "'", "''") & "' "
            SQ_CMD_CONF.CommandText += "WHERE Id = 1; "
            SQ_CMD_CONF.ExecuteNonQuery()

        Catch ex As Exception
            MessageBox.Show("Errore su registra tipologia impianto" & vbCrLf & Now & vbCrLf & ex.Message)
        Finally
            If Not IsNothing(SQ_CON_CONF) Then
                SQ_CON_CONF.Close()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' This check runs when the box loses focus. Moving focus back keeps the user in the box until
    ''' the text is numeric.
    ''' </summary>
    Private Sub txtImpiantoTotWattPannelli_LostFocus(sender As Object, e As EventArgs) Handles txtImpiantoTotWattPannelli.LostFocus
        If Not IsNumeric(txtImpiantoTotWattPannelli.Text) Then
            MsgBox(EticImpianto(7))
            txtImpiantoTotWattPannelli.Focus()
        End If
    End Sub

    ''' <summary>
    ''' This check runs on every text change. Clearing the box to retype shows the message at once,
    ''' since IsNumeric("") is False.
    ''' </summary>
    Private Sub txtImpiantoTotAmpBatterie_TextChanged(sender As Object, e As EventArgs) Handles txtImpiantoTotAmpBatterie.TextChanged
        If Not IsNumeric(txtImpiantoTotAmpBatterie.Text) Then
            MsgBox(EticImpianto(7))
            txtImpiantoTotAmpBatterie.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Same per-change numeric check as above, for the number of battery banks.
    ''' </summary>
    Private Sub ImpiantoNumBanchiBatteria_TextChanged(sender As Object, e As EventArgs) Handles txtNumBanchiBatteria.TextChanged
        If Not IsNumeric(txtNumBanchiBatteria.Text) Then
            MsgBox(EticImpianto(7))
            txtNumBanchiBatteria.Focus()
        End If

    End Sub

    ''' <summary>
    ''' CheckedChanged fires both when a button becomes checked and when it is unchecked. Checked is
    ''' not tested here, so both transitions set the value and save.
    ''' </summary>
    Private Sub rdbTensioneBatterie12_CheckedChanged(sender As Object, e As EventArgs) Handles rdbTensioneBatterie12.CheckedChanged
        ImpiantoVoltInverter = 12
        REGISTRA_TIPOLOGIA_IMPIANTO()
    End Sub

    Private Sub rdbTensioneBatterie24_CheckedChanged(sender As Object, e As EventArgs) Handles rdbTensioneBatterie24.CheckedChanged
        ImpiantoVoltInverter = 24
        REGISTRA_TIPOLOGIA_IMPIANTO()
    End Sub

    Private Sub rdbTensioneBatterie48_CheckedChanged(sender As Object, e As EventArgs) Handles rdbTensioneBatterie48.CheckedChanged
        ImpiantoVoltInverter = 48
        REGISTRA_TIPOLOGIA_IMPIANTO()
    End Sub

    ''' <summary>
    ''' The batteries-per-bank handlers follow the same pattern: set the shared count, then save the
    ''' full row.
    ''' </summary>
    Private Sub rdbQtyBatterie2_CheckedChanged(sender As Object, e As EventArgs) Handles rdbQtyBatterie2.CheckedChanged
        ImpiantoQtyBatteriePerBanco = 2
        REGISTRA_TIPOLOGIA_IMPIANTO()
    End Sub

    Private Sub rdbQtyBatterie4_CheckedChanged(sender As Object, e As EventArgs) Handles rdbQtyBatterie4.CheckedChanged
        ImpiantoQtyBatteriePerBanco = 4
        REGISTRA_TIPOLOGIA_IMPIANTO()
    End Sub

    Private Sub rdbQtyBatterie6_CheckedChanged(sender As Object, e As EventArgs) Handles rdbQtyBatterie6.CheckedChanged
        ImpiantoQtyBatteriePerBanco = 6
        REGISTRA_TIPOLOGIA_IMPIANTO()
    End Sub

    Private Sub rdbQtyBatterie8_CheckedChanged(sender As Object, e As EventArgs) Handles rdbQtyBatterie8.CheckedChanged
        ImpiantoQtyBatteriePerBanco = 8
        REGISTRA_TIPOLOGIA_IMPIANTO()
    End Sub

    Private Sub rdbQtyBatterie12_CheckedChanged(sender As Object, e As EventArgs) Handles rdbQtyBatterie12.CheckedChanged
        ImpiantoQtyBatteriePerBanco = 12
        REGISTRA_TIPOLOGIA_IMPIANTO()
    End Sub

    Private Sub rdbQtyBatterie14_CheckedChanged(sender As Object, e As EventArgs) Handles rdbQtyBatterie14.CheckedChanged
        ImpiantoQtyBatteriePerBanco = 14
        REGISTRA_TIPOLOGIA_IMPIANTO()
    End Sub

    Private Sub rdbQtyBatterie16_CheckedChanged(sender As Object, e As EventArgs) Handles rdbQtyBatterie16.CheckedChanged
        ImpiantoQtyBatteriePerBanco = 16
        REGISTRA_TIPOLOGIA_IMPIANTO()
    End Sub

    Private Sub rdbQtyBatterie24_CheckedChanged(sender As Object, e As EventArgs) Handles rdbQtyBatterie24.CheckedChanged
        ImpiantoQtyBatteriePerBanco = 24
        REGISTRA_TIPOLOGIA_IMPIANTO()
    End Sub

    ''' <summary>
    ''' Stored counts outside the listed cases check no button; for example, 10 per bank leaves the
    ''' whole group unchecked. Each button that does get checked saves through its handler.
    ''' </summary>
    Sub RADIO_BUTTON_BATTERIA()
        Select Case ImpiantoQtyBatteriePerBanco
            Case 2
                rdbQtyBatterie2.Checked = True
            Case 4
                rdbQtyBatterie4.Checked = True
            Case 6
                rdbQtyBatterie6.Checked = True
            Case 8
                rdbQtyBatterie8.Checked = True
            Case 12
                rdbQtyBatterie12.Checked = True
            Case 14
                rdbQtyBatterie14.Checked = True
            Case 16
                rdbQtyBatterie16.Checked = True
            Case 24
                rdbQtyBatterie24.Checked = True
        End Select

        ' A volt value other than 12, 24 or 48 leaves all three voltage buttons unchecked.
        Select Case ImpiantoVoltInverter
            Case 12
                rdbTensioneBatterie12.Checked = True
            Case 24
                rdbTensioneBatterie24.Checked = True
            Case 48
                rdbTensioneBatterie48.Checked = True
        End Select
    End Sub

    ''' <summary>
    ''' Captions are upper-cased EticImpianto entries 2 to 6 and 8. Entry 7 is the message shown for
    ''' non-numeric input.
    ''' </summary>
    Sub ETICHETTE_IMPIANTO()
        lblInverter.Text = EticImpianto(2).ToUpper
        lblTotWattPannelli.Text = EticImpianto(3).ToUpper

        ' Spaces pad the group box title away from its frame line.
        gpbQtyBatteriePerBanco.Text = " " & EticImpianto(4).ToUpper & " "
        lblAmpTotBatt.Text = EticImpianto(5).ToUpper
        lblAmpTotBatt_2.Text = EticImpianto(6).ToUpper
        lblNumBanchiBatteria.Text = EticImpianto(8).ToUpper
    End Sub

End Class
