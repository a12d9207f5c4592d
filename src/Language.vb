' Saves the chosen interface language to the configuration database and applies a language at
' runtime. REGISTRA_CONFIGURAZIONE_LINGUAGGIO writes the setup form's selected list index into
' table CONF, while CARICA_LINGUA switches on Variabili.NumeroLinguaggio to run one language
' routine and set the shared cloud and backup language codes.
Imports Finisar.SQLite

Partial Module Language

    Public Sub REGISTRA_CONFIGURAZIONE_LINGUAGGIO()

        ' A new connection is made on every call and kept in the shared Variabili field, replacing
        ' any earlier one.
        Variabili.SQ_CON_CONF = New SQLiteConnection(Variabili.File_DB_CONF)

        Try
            Variabili.SQ_CON_CONF.Open()
            Variabili.SQ_CMD_CONF = Variabili.SQ_CON_CONF.CreateCommand()
            Variabili.SQ_CMD_CONF.CommandText = "SELECT NumeroLinguaggio FROM CONF;"
            Variabili.SQ_CMD_CONF.ExecuteNonQuery()
            ' The index is joined into the SQL as quoted text, so index 2 gives NumeroLinguaggio =
            ' '2', and only the row with Id 1 changes.
            Variabili.SQ_CMD_CONF.CommandText = "UPDATE CONF SET NumeroLinguaggio = '" & frmSetup.cmbLinguaggio.SelectedIndex & "' "
            Variabili.SQ_CMD_CONF.CommandText += "WHERE Id = 1; "
            Variabili.SQ_CMD_CONF.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show("Errore scrittura Numero della lingua " & ex.Message)
        Finally
            ' This runs after success or failure, and errors are only shown, so callers cannot
            ' tell whether the write happened.
            If IsNothing(Variabili.SQ_CON_CONF) = False Then Variabili.SQ_CON_CONF.Close()
        End Try

    End Sub

    Public Sub CARICA_LINGUA()

        Try
            ' Each case sets a two-letter cloud code and a culture name for backup, so 3 gives NL
            ' and nl-NL.
            Select Case Variabili.NumeroLinguaggio
                Case Is = 0 'Italiano
                    LINGUAGGIO_ITA()
                    Variabili.LinguaPerCloud = "IT"
                    Variabili.LinguaPerBackUp = "it-IT"
                Case Is = 1 'Inglese
                    LINGUAGGIO_ENG()
                    Variabili.LinguaPerCloud = "EN"
                    Variabili.LinguaPerBackUp = "en-US"
                Case Is = 2 'Sloveno
                    LINGUAGGIO_SLO()
                    Variabili.LinguaPerCloud = "SL"
                    Variabili.LinguaPerBackUp = "sl-SI"
                Case Is = 3 'Olandese
                    LINGUAGGIO_OLA()
                    Variabili.LinguaPerCloud = "NL"
                    Variabili.LinguaPerBackUp = "nl-NL"
                Case Is = 4 'Rumeno
                    LINGUAGGIO_ROM()
                    Variabili.LinguaPerCloud = "RO"
                    Variabili.LinguaPerBackUp = "ro-RO"
                Case Is = 5 'Francese
                    LINGUAGGIO_FRA()
                    Variabili.LinguaPerCloud = "FR"
                    Variabili.LinguaPerBackUp = "fr-FR"
                Case Is = 6 'Bulgaro
                    LINGUAGGIO_BUL()
                    Variabili.LinguaPerCloud = "BG"
                    Variabili.LinguaPerBackUp = "bg-BG"
                Case Is = 7 'Spagnolo
                    LINGUAGGIO_SPA()
                    Variabili.LinguaPerCloud = "ES"
                    Variabili.LinguaPerBackUp = "es-ES"
                ' Any value outside 0 to 7 falls back to English.
                Case Else
                    LINGUAGGIO_ENG()
                    Variabili.LinguaPerCloud = "EN"
                    Variabili.LinguaPerBackUp = "en-US"
            End Select
        Catch ex As Exception
            ' A failure here ends the whole application after the message.
            MsgBox("Errore nel caricamento linguaggio")
            End
        End Try

    End Sub

End Module
