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

    ' A link on the main window goes to the system's handler (xdg-open here, which hands a URL to
    ' the command in BROWSER).
    <Fact>
    Public Sub Il_forum_si_apre_col_gestore_del_sistema()
        Dim Principale As frmMain = Global.mivobex.My.MyProject.Forms.frmMain
        Dim Ricevuto As String = Path.Combine(Path.GetTempPath(), "mivobex_browser.txt")
        Dim Browser As String = Path.Combine(Path.GetTempPath(), "mivobex_browser.sh")
        File.Delete(Ricevuto)
        File.WriteAllText(Browser, "#!/bin/sh" & vbLf & "echo ""$1"" >> " & Ricevuto & vbLf)
        Process.Start("chmod", "+x " & Browser).WaitForExit()
        Environment.SetEnvironmentVariable("BROWSER", Browser)
        ' No desktop's handlers: xdg-open then hands the URL to BROWSER.
        For Each Cartella In {"XDG_DATA_HOME", "XDG_DATA_DIRS", "XDG_CONFIG_HOME", "XDG_CONFIG_DIRS"}
            Environment.SetEnvironmentVariable(Cartella, Path.GetTempPath())
        Next

        DeviceTests.Premi(Principale.pctForum)

        Dim Attesa = Stopwatch.StartNew()
        While Not File.Exists(Ricevuto) AndAlso Attesa.ElapsedMilliseconds < 10000
            Threading.Thread.Sleep(100)
        End While
        Assert.Equal("http://www.forum-community.example/forum", File.ReadAllText(Ricevuto).Trim())
    End Sub

End Class
