Imports Finisar.SQLite

Public Class StartTests

    ' First run: frmStart's Load, as frmMain's Load opens it, creates the configuration database
    ' with its tables and the first-run row.
    <Fact>
    Public Sub Primo_avvio_crea_il_database_di_configurazione()
        If File.Exists(FileDbMivobex_CONF_ConPath) Then File.Delete(FileDbMivobex_CONF_ConPath)

        Dim Avvio As New frmStart()
        Avvio.Show()

        Dim Tabelle As New List(Of String)
        Dim Connessione As New SQLiteConnection(File_DB_CONF)
        Connessione.Open()
        Dim Lettore As SQLiteDataReader = New SQLiteCommand("SELECT name FROM sqlite_master WHERE type = 'table'", Connessione).ExecuteReader()
        While Lettore.Read()
            Tabelle.Add(CStr(Lettore("name")))
        End While
        Dim PrimaInstallazione = New SQLiteCommand("SELECT PrimaInstallazione FROM CONF WHERE Id = 1", Connessione).ExecuteScalar()
        Connessione.Close()
        Avvio.Close()
        ' The tray icon and its balloon go before the display does.
        Global.mivobex.My.MyProject.Forms.frmMain.NotifyIconStart.Visible = False

        For Each Tabella In {"CONF", "ALLARME_INVIO", "BACKUP", "CLOUD_LOGIN", "WEATHER_LOGIN", "PCP_CONF", "POP_CONF", "POP_SLOT_CONF", "SONOFF", "VIATOR", "IMPIANTO", "TEMPRUM", "PLURITEMP", "EGO"}
            Assert.Contains(Tabella, Tabelle)
        Next
        Assert.Equal(0L, PrimaInstallazione)
    End Sub

End Class
