' Makes sure a set of tables exists in two SQLite databases, one for data and one for
' configuration, and seeds each newly created table with a single default row. Every routine
' follows the same path: it builds a connection string from the stored file path, opens a
' connection, and runs a probe query against the table; whether the probe throws decides the
' branch. If the probe fails, the table is created and seeded. If it succeeds, the connection is
' just closed, except that LITIO also tries to gain a column and PROCON_OLD is dropped. All
' routines work through the shared Variabili connection and command fields, so each call replaces
' whatever connection and command those fields held before.
Imports System.IO
Imports System.Globalization
Imports Finisar
Partial Module ControlloFile

#Region "procon_ADD"


    ''' <summary>
    ''' Ensures PROCON_ADD exists in the data database. Errore_Letto starts False and turns True
    ''' only when the probe throws, which is the signal to create the table; an existing table is
    ''' left as it is, rows included.
    ''' </summary>
    Public Sub AGGIUNGI_TABELLA_PROCON_ADD()
        Dim Errore_Letto As Boolean = False
        Dim Adesso As DateTime = DateTime.Now()

        ' Stores the current time in the shared AdessoPerDbase. The en-US culture fixes the
        ' separators and calendar whatever the machine's regional settings, and Format with an
        ' empty pattern hands the string back unchanged, so the value always has 19 characters.
        Variabili.AdessoPerDbase = Format(Adesso.ToString("yyyy-MM-dd HH:mm:ss", New CultureInfo("en-US")), "")

        ' Creates FolderDb when it is absent, before any connection is opened.
        If Directory.Exists(Variabili.FolderDb) = False Then Directory.CreateDirectory(Variabili.FolderDb)
        ' -------------------------------------------------------------------------------------
        Variabili.File_DB_DATI = String.Empty
        ' The string is built in steps as Data Source=<path>;Version=3; and New=False is appended
        ' only when the connection is constructed, so File_DB_DATI itself never contains it.
        Variabili.File_DB_DATI = Variabili.File_DB_DATI & "Data Source="
        Variabili.File_DB_DATI = Variabili.File_DB_DATI & Variabili.FileDbMivobex_DATI_conPath
        Variabili.File_DB_DATI = Variabili.File_DB_DATI & ";Version=3;"
        ' New=False asks the SQLite provider to open the existing database file rather than start
        ' a new one.
        Variabili.SQ_CON_DATI = New SQLite.SQLiteConnection(Variabili.File_DB_DATI & "New=False;")
        ' -------------------------------------------------------------------------------------
        Try
            ' Any exception in this block, whether from Open or from the query, is treated as a
            ' missing table.
            Variabili.SQ_CON_DATI.Open()
            Variabili.SQ_CMD_DATI = Variabili.SQ_CON_DATI.CreateCommand
            Variabili.SQ_CMD_DATI.CommandText = "SELECT * FROM PROCON_ADD ;"
            ' ExecuteNonQuery serves only as a probe: no rows are read, but SQLite raises an error
            ' when the table is absent, and that error lands in the Catch.
            Variabili.SQ_CMD_DATI.ExecuteNonQuery()
        Catch ex As Exception
            ' Debug.Print writes only when the DEBUG symbol is defined, so release builds record
            ' nothing here.
            Debug.Print("la tabella PROCON_ADD non esiste - la creo - " & ex.Message)
            Errore_Letto = True
        End Try

        ' The table was found, so the only remaining work is closing the connection opened for the
        ' probe.
        If Errore_Letto = False Then
            If IsNothing(Variabili.SQ_CON_DATI) = False Then Variabili.SQ_CON_DATI.Close()
        Else
            ' Reuses the command created during the probe, which is still bound to the open
            ' connection.
            Try
                '-------------------------------
                'PROCON_ADD
                '-------------------------------

                Variabili.SQ_CMD_DATI.CommandText = "BEGIN TRANSACTION;"
                ' The explicit transaction makes the CREATE and the seed INSERT a single unit, so
                ' a failing INSERT does not leave a committed table without its row.
                Variabili.SQ_CMD_DATI.ExecuteNonQuery()
                ' IF NOT EXISTS keeps this statement from failing if the probe threw for some
                ' reason other than a missing table. Each quantity has a group of three columns: a
                ' text value, an integer flag, and a short text date.
                Variabili.SQ_CMD_DATI.CommandText = "CREATE TABLE IF NOT EXISTS PROCON_ADD (Id integer primary key, "
                Variabili.SQ_CMD_DATI.CommandText += "ProduzioneADD varchar(15), "
                Variabili.SQ_CMD_DATI.CommandText += "ProduzioneADD_Aggiunto integer, "
                Variabili.SQ_CMD_DATI.CommandText += "ProduzioneADD_Data varchar(10), "

                Variabili.SQ_CMD_DATI.CommandText += "ConsumoGenADD varchar(15), "
                Variabili.SQ_CMD_DATI.CommandText += "ConsumoGenADD_Aggiunto integer, "
                Variabili.SQ_CMD_DATI.CommandText += "ConsumoGenADD_Data varchar(10), "

                Variabili.SQ_CMD_DATI.CommandText += "ConsumoInvADD varchar(15), "
                Variabili.SQ_CMD_DATI.CommandText += "ConsumoInvADD_Aggiunto integer, "
                Variabili.SQ_CMD_DATI.CommandText += "ConsumoInvADD_Data varchar(10) "

                Variabili.SQ_CMD_DATI.CommandText += ");"
                Variabili.SQ_CMD_DATI.ExecuteNonQuery()

                ' Seeds exactly one row. Id is left out, so SQLite assigns it as the INTEGER
                ' PRIMARY KEY, giving 1 in a new table. All three groups get zero text, a zero
                ' flag and the same fixed starting date string.
                Variabili.SQ_CMD_DATI.CommandText = "INSERT INTO PROCON_ADD ("
                Variabili.SQ_CMD_DATI.CommandText += "ProduzioneADD, "
                Variabili.SQ_CMD_DATI.CommandText += "ProduzioneADD_Aggiunto, "
                Variabili.SQ_CMD_DATI.CommandText += "ProduzioneADD_Data, "
                Variabili.SQ_CMD_DATI.CommandText += "ConsumoGenADD, "
                Variabili.SQ_CMD_DATI.CommandText += "ConsumoGenADD_Aggiunto, "
                Variabili.SQ_CMD_DATI.CommandText += "ConsumoGenADD_Data, "
                Variabili.SQ_CMD_DATI.CommandText += "ConsumoInvADD, "
                Variabili.SQ_CMD_DATI.CommandText += "ConsumoInvADD_Aggiunto, "
                Variabili.SQ_CMD_DATI.CommandText += "ConsumoInvADD_Data "
                Variabili.SQ_CMD_DATI.CommandText += ") VALUES ("
                Variabili.SQ_CMD_DATI.CommandText += "'0', 0, '01/01/2017', "
                Variabili.SQ_CMD_DATI.CommandText += "'0', 0, '01/01/2017', "
                Variabili.SQ_CMD_DATI.CommandText += "'0', 0, '01/01/2017' "
                Variabili.SQ_CMD_DATI.CommandText += ");"
                Variabili.SQ_CMD_DATI.ExecuteNonQuery()
                ' COMMIT comes last; if any earlier statement throws, control skips it and goes
                ' straight to the Catch.
                Variabili.SQ_CMD_DATI.CommandText = "COMMIT;"
                Variabili.SQ_CMD_DATI.ExecuteNonQuery()
            Catch ex As Exception
                Debug.Print("CREAZIONE TABELLA PROCON_ADD " & ex.Message)
                ' Passes the same command and a label to ANNULLA_TRANSAZIONE, so that routine
                ' works on the connection holding the open transaction; this happens before the
                ' Finally closes that connection.
                ANNULLA_TRANSAZIONE(Variabili.SQ_CMD_DATI, "CREAZIONE TABELLA PROCON_ADD")
            Finally
                ' Runs on both success and failure, so the connection does not stay open after
                ' this branch.
                If IsNothing(Variabili.SQ_CON_DATI) = False Then Variabili.SQ_CON_DATI.Close()
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Drops PROCON_OLD from the data database, but only when selecting its ProduzioneOLD column
    ''' succeeds. The flag is reversed compared with the other routines: Errore_Letto starts True,
    ''' meaning drop, and an exception from the probe sets it False, meaning there is nothing to
    ''' remove.
    ''' </summary>
    Public Sub CANCELLA_TABELLA_PROCON_OLD()
        Dim Errore_Letto As Boolean = True
        Dim Adesso As DateTime = DateTime.Now()

        Variabili.AdessoPerDbase = Format(Adesso.ToString("yyyy-MM-dd HH:mm:ss", New CultureInfo("en-US")), "")

        If Directory.Exists(Variabili.FolderDb) = False Then Directory.CreateDirectory(Variabili.FolderDb)
        ' -------------------------------------------------------------------------------------
        Variabili.File_DB_DATI = String.Empty
        Variabili.File_DB_DATI = Variabili.File_DB_DATI & "Data Source="
        Variabili.File_DB_DATI = Variabili.File_DB_DATI & Variabili.FileDbMivobex_DATI_conPath
        Variabili.File_DB_DATI = Variabili.File_DB_DATI & ";Version=3;"
        Variabili.SQ_CON_DATI = New SQLite.SQLiteConnection(Variabili.File_DB_DATI & "New=False;")
        ' -------------------------------------------------------------------------------------
        Try
            Variabili.SQ_CON_DATI.Open()
            Variabili.SQ_CMD_DATI = Variabili.SQ_CON_DATI.CreateCommand
            ' Selecting a named column instead of * means a PROCON_OLD table lacking ProduzioneOLD
            ' also counts as absent and is kept.
            Variabili.SQ_CMD_DATI.CommandText = "SELECT ProduzioneOLD FROM PROCON_OLD ;"
            Variabili.SQ_CMD_DATI.ExecuteNonQuery()
        Catch ex As Exception
            Debug.Print("il campo ProduzioneOLD non esiste - non debbo cancellare nessuna tabella - esco - " & ex.Message)
            Errore_Letto = False
        End Try

        ' The probe failed because the table or the column is missing, so only the connection is
        ' closed.
        If Errore_Letto = False Then
            If IsNothing(Variabili.SQ_CON_DATI) = False Then Variabili.SQ_CON_DATI.Close()
        Else

            ' No transaction or IF EXISTS is used, since the probe has just shown the table
            ' exists; a failing DROP is only printed, and the table stays in place.
            Try
                '-------------------------------
                Variabili.SQ_CMD_DATI.CommandText = "DROP TABLE PROCON_OLD"
                Variabili.SQ_CMD_DATI.ExecuteNonQuery()
            Catch ex As Exception
                Debug.Print("cancello tabella procon_old - " & ex.Message)
            Finally
                ' Closes the connection whether the DROP succeeded or not.
                If IsNothing(Variabili.SQ_CON_DATI) = False Then Variabili.SQ_CON_DATI.Close()
            End Try
        End If

    End Sub

#End Region

#Region "BMV DATI"
    ''' <summary>
    ''' Ensures BMV exists in the data database. Unlike the sibling routines, it keeps the timestamp
    ''' in the local DataStringa instead of AdessoPerDbase, because that value goes into the seed
    ''' row.
    ''' </summary>
    Public Sub AGGIUNGI_TABELLA_BMV_DATI()
        Dim Errore_Letto As Boolean = False
        Dim Adesso As DateTime = DateTime.Now()
        Dim DataStringa As String

        ' The pattern yields 19 characters: 10 for the date, 1 space and 8 for the time. That fits
        ' the varchar(20) DataOra column.
        DataStringa = Format(Adesso.ToString("yyyy-MM-dd HH:mm:ss", New CultureInfo("en-US")), "")

        If Directory.Exists(Variabili.FolderDb) = False Then Directory.CreateDirectory(Variabili.FolderDb)
        ' -------------------------------------------------------------------------------------
        Variabili.File_DB_DATI = String.Empty
        Variabili.File_DB_DATI = Variabili.File_DB_DATI & "Data Source="
        Variabili.File_DB_DATI = Variabili.File_DB_DATI & Variabili.FileDbMivobex_DATI_conPath
        Variabili.File_DB_DATI = Variabili.File_DB_DATI & ";Version=3;"
        Variabili.SQ_CON_DATI = New SQLite.SQLiteConnection(Variabili.File_DB_DATI & "New=False;")
        ' -------------------------------------------------------------------------------------
        Try
            Variabili.SQ_CON_DATI.Open()
            Variabili.SQ_CMD_DATI = Variabili.SQ_CON_DATI.CreateCommand
            Variabili.SQ_CMD_DATI.CommandText = "SELECT * FROM BMV ;"
            ' This BMV lives in the data file; the BMV table in the configuration database is a
            ' different table with different columns.
            Variabili.SQ_CMD_DATI.ExecuteNonQuery()
        Catch ex As Exception
            Debug.Print("la tabella BMV non esiste - la creo - " & ex.Message)
            Errore_Letto = True
        End Try

        If Errore_Letto = False Then
            If IsNothing(Variabili.SQ_CON_DATI) = False Then Variabili.SQ_CON_DATI.Close()
        Else
            ' CREATE and INSERT run here without BEGIN and COMMIT, so each statement commits on
            ' its own. If the INSERT throws, the table remains with no row, and
            ' ANNULLA_TRANSAZIONE is not called.
            Try
                '-------------------------------
                'BMV
                '-------------------------------

                Variabili.SQ_CMD_DATI.CommandText = "CREATE TABLE IF NOT EXISTS BMV (Id integer primary key, "
                ' DataOra holds the text timestamp, and B1_V_Num_Minuto is a real, seeded below
                ' with 0.
                Variabili.SQ_CMD_DATI.CommandText += "DataOra varchar(20), "
                Variabili.SQ_CMD_DATI.CommandText += "B1_V_Num_Minuto real "

                Variabili.SQ_CMD_DATI.CommandText += ");"
                Variabili.SQ_CMD_DATI.ExecuteNonQuery()

                ' The seed row holds the current timestamp and 0; SQLite assigns Id.
                Variabili.SQ_CMD_DATI.CommandText = "INSERT INTO BMV ("
                Variabili.SQ_CMD_DATI.CommandText += "DataOra,"
                Variabili.SQ_CMD_DATI.CommandText += "B1_V_Num_Minuto"
                Variabili.SQ_CMD_DATI.CommandText += ") VALUES ("
                ' The text written is the timestamp computed at the start of this routine.
                Variabili.SQ_CMD_DATI.CommandText += "'" & DataStringa & "',"
                ' The integer literal 0 is stored as 0.0, because of the REAL affinity of
                ' B1_V_Num_Minuto.
                Variabili.SQ_CMD_DATI.CommandText += "0"
                Variabili.SQ_CMD_DATI.CommandText += ");"
                Variabili.SQ_CMD_DATI.ExecuteNonQuery()
            Catch ex As Exception
                Debug.Print("CREAZIONE TABELLA BMV DATI " & ex.Message)
            Finally
                If IsNothing(Variabili.SQ_CON_DATI) = False Then Variabili.SQ_CON_DATI.Close()
            End Try
        End If

    End Sub


#End Region

#Region "BMV"
    ''' <summary>
    ''' Ensures a BMV table exists in the configuration database, a separate file from the data
    ''' database and its own BMV table. It works only through the CONF string, connection and
    ''' command fields, so the DATI fields are left untouched.
    ''' </summary>
    Public Sub AGGIUNGI_TABELLA_BMV_CONF()
        Dim Errore_Letto As Boolean = False
        Dim Adesso As DateTime = DateTime.Now()

        Variabili.AdessoPerDbase = Format(Adesso.ToString("yyyy-MM-dd HH:mm:ss", New CultureInfo("en-US")), "")

        If Directory.Exists(Variabili.FolderDb) = False Then Directory.CreateDirectory(Variabili.FolderDb)
        ' -------------------------------------------------------------------------------------
        Variabili.File_DB_CONF = String.Empty
        Variabili.File_DB_CONF = Variabili.File_DB_CONF & "Data Source="
        Variabili.File_DB_CONF = Variabili.File_DB_CONF & Variabili.FileDbMivobex_CONF_ConPath
        Variabili.File_DB_CONF = Variabili.File_DB_CONF & ";Version=3;"
        Variabili.SQ_CON_CONF = New SQLite.SQLiteConnection(Variabili.File_DB_CONF & "New=False;")
        ' -------------------------------------------------------------------------------------
        Try
            Variabili.SQ_CON_CONF.Open()
            Variabili.SQ_CMD_CONF = Variabili.SQ_CON_CONF.CreateCommand
            Variabili.SQ_CMD_CONF.CommandText = "SELECT * FROM BMV ;"
            ' Same probe as in the other routines, but against the configuration connection.
            Variabili.SQ_CMD_CONF.ExecuteNonQuery()
        Catch ex As Exception
            Debug.Print("la tabella BMV non esiste - la creo - " & ex.Message)
            Errore_Letto = True
        End Try

        If Errore_Letto = False Then
            If IsNothing(Variabili.SQ_CON_CONF) = False Then Variabili.SQ_CON_CONF.Close()
        Else
            Try
                '-------------------------------
                'BMV
                '-------------------------------

                Variabili.SQ_CMD_CONF.CommandText = "BEGIN TRANSACTION;"
                Variabili.SQ_CMD_CONF.ExecuteNonQuery()
                ' The columns are an enable flag, a serial port name of up to six characters, and
                ' BMV_GraNum.
                Variabili.SQ_CMD_CONF.CommandText = "CREATE TABLE IF NOT EXISTS BMV (Id integer primary key, "
                Variabili.SQ_CMD_CONF.CommandText += "BMV_Abilitato integer, "
                Variabili.SQ_CMD_CONF.CommandText += "BMV_NumeroComStringa varchar(6), "
                Variabili.SQ_CMD_CONF.CommandText += "BMV_GraNum integer "

                Variabili.SQ_CMD_CONF.CommandText += ");"
                Variabili.SQ_CMD_CONF.ExecuteNonQuery()

                Variabili.SQ_CMD_CONF.CommandText = "INSERT INTO BMV ("
                Variabili.SQ_CMD_CONF.CommandText += "BMV_Abilitato, "
                Variabili.SQ_CMD_CONF.CommandText += "BMV_NumeroComStringa, "
                Variabili.SQ_CMD_CONF.CommandText += "BMV_GraNum "
                Variabili.SQ_CMD_CONF.CommandText += ") VALUES ("
                ' The defaults are disabled (0), port 'COM1' and BMV_GraNum 1. 'COM1' has four
                ' characters, within varchar(6), although SQLite does not enforce declared lengths
                ' anyway.
                Variabili.SQ_CMD_CONF.CommandText += "0,'COM1', 1"
                Variabili.SQ_CMD_CONF.CommandText += ");"
                Variabili.SQ_CMD_CONF.ExecuteNonQuery()
                Variabili.SQ_CMD_CONF.CommandText = "COMMIT;"
                Variabili.SQ_CMD_CONF.ExecuteNonQuery()
            Catch ex As Exception
                Debug.Print("CREAZIONE TABELLA BMV " & ex.Message)
                ' Hands the CONF command to ANNULLA_TRANSAZIONE, because the open transaction
                ' belongs to the configuration connection.
                ANNULLA_TRANSAZIONE(Variabili.SQ_CMD_CONF, "CREAZIONE TABELLA BMV")
            Finally
                If IsNothing(Variabili.SQ_CON_CONF) = False Then Variabili.SQ_CON_CONF.Close()
            End Try
        End If

    End Sub
#End Region

#Region "lITIO"
    ''' <summary>
    ''' Ensures LITIO exists in the configuration database. If the table already exists, this
    ''' routine also tries to add the LITIO_IP column to it.
    ''' </summary>
    Public Sub AGGIUNGI_TABELLA_LITIO_CONF()
        Dim Errore_Letto As Boolean = False
        Dim Adesso As DateTime = DateTime.Now()

        Variabili.AdessoPerDbase = Format(Adesso.ToString("yyyy-MM-dd HH:mm:ss", New CultureInfo("en-US")), "")

        If Directory.Exists(Variabili.FolderDb) = False Then Directory.CreateDirectory(Variabili.FolderDb)
        ' -------------------------------------------------------------------------------------
        Variabili.File_DB_CONF = String.Empty
        Variabili.File_DB_CONF = Variabili.File_DB_CONF & "Data Source="
        Variabili.File_DB_CONF = Variabili.File_DB_CONF & Variabili.FileDbMivobex_CONF_ConPath
        Variabili.File_DB_CONF = Variabili.File_DB_CONF & ";Version=3;"
        Variabili.SQ_CON_CONF = New SQLite.SQLiteConnection(Variabili.File_DB_CONF & "New=False;")
        ' -------------------------------------------------------------------------------------
        Try
            Variabili.SQ_CON_CONF.Open()
            Variabili.SQ_CMD_CONF = Variabili.SQ_CON_CONF.CreateCommand
            Variabili.SQ_CMD_CONF.CommandText = "SELECT * FROM LITIO ;"
            Variabili.SQ_CMD_CONF.ExecuteNonQuery()
        Catch ex As Exception
            Debug.Print("la tabella LITIO non esiste - la creo - " & ex.Message)
            Errore_Letto = True
        End Try

        If Errore_Letto = False Then
            ' Tables made before LITIO_IP get it, with the proxy's former fixed address.
            Try
                ' If LITIO_IP is already present, SQLite rejects the duplicate column. The empty
                ' Catch swallows that error, so this step can be repeated on every call without
                ' effect. It runs on the probe's command while that connection is still open.
                Variabili.SQ_CMD_CONF.CommandText = "ALTER TABLE LITIO ADD COLUMN LITIO_IP varchar(15) DEFAULT '192.168.1.88'"
                Variabili.SQ_CMD_CONF.ExecuteNonQuery()
            Catch ex As Exception
            End Try
            ' The connection is closed only after the ALTER attempt, whatever its outcome.
            If IsNothing(Variabili.SQ_CON_CONF) = False Then Variabili.SQ_CON_CONF.Close()
        Else
            Try
                '-------------------------------
                'LITIO
                '-------------------------------

                Variabili.SQ_CMD_CONF.CommandText = "BEGIN TRANSACTION;"
                Variabili.SQ_CMD_CONF.ExecuteNonQuery()
                Variabili.SQ_CMD_CONF.CommandText = "CREATE TABLE IF NOT EXISTS LITIO (Id integer primary key, "
                Variabili.SQ_CMD_CONF.CommandText += "LITIO_Abilitato integer, "
                ' New tables declare LITIO_IP with the same default as the ALTER above, so old and
                ' new tables end up with the same column and default.
                Variabili.SQ_CMD_CONF.CommandText += "LITIO_IP varchar(15) DEFAULT '192.168.1.88', "
                Variabili.SQ_CMD_CONF.CommandText += "LITIO_NumeroComStringa varchar(6) "
                Variabili.SQ_CMD_CONF.CommandText += ");"
                Variabili.SQ_CMD_CONF.ExecuteNonQuery()

                ' LITIO_IP is left out of the INSERT so the column default fills it. The seed row
                ' starts disabled on port 'COM1'.
                Variabili.SQ_CMD_CONF.CommandText = "INSERT INTO LITIO ("
                Variabili.SQ_CMD_CONF.CommandText += "LITIO_Abilitato, "
                Variabili.SQ_CMD_CONF.CommandText += "LITIO_NumeroComStringa "
                Variabili.SQ_CMD_CONF.CommandText += ") VALUES ("
                Variabili.SQ_CMD_CONF.CommandText += "0,'COM1' "
                Variabili.SQ_CMD_CONF.CommandText += ");"
                Variabili.SQ_CMD_CONF.ExecuteNonQuery()
                Variabili.SQ_CMD_CONF.CommandText = "COMMIT;"
                Variabili.SQ_CMD_CONF.ExecuteNonQuery()
            Catch ex As Exception
                Debug.Print("CREAZIONE TABELLA LITIO " & ex.Message)
                ' Passes the CONF command and a label to ANNULLA_TRANSAZIONE, before the Finally
                ' closes that connection.
                ANNULLA_TRANSAZIONE(Variabili.SQ_CMD_CONF, "CREAZIONE TABELLA LITIO")
            Finally
                If IsNothing(Variabili.SQ_CON_CONF) = False Then Variabili.SQ_CON_CONF.Close()
            End Try
        End If

    End Sub
#End Region



#Region "PYLONTECH"
    ''' <summary>
    ''' Ensures PYLONTECH exists in the configuration database with one seed row. It follows the
    ''' LITIO pattern, but has no IP column and does nothing to a table that already exists.
    ''' </summary>
    Public Sub AGGIUNGI_TABELLA_PYLONTECH_CONF()
        Dim Errore_Letto As Boolean = False
        Dim Adesso As DateTime = DateTime.Now()

        Variabili.AdessoPerDbase = Format(Adesso.ToString("yyyy-MM-dd HH:mm:ss", New CultureInfo("en-US")), "")

        If Directory.Exists(Variabili.FolderDb) = False Then Directory.CreateDirectory(Variabili.FolderDb)
        ' -------------------------------------------------------------------------------------
        Variabili.File_DB_CONF = String.Empty
        Variabili.File_DB_CONF = Variabili.File_DB_CONF & "Data Source="
        Variabili.File_DB_CONF = Variabili.File_DB_CONF & Variabili.FileDbMivobex_CONF_ConPath
        Variabili.File_DB_CONF = Variabili.File_DB_CONF & ";Version=3;"
        Variabili.SQ_CON_CONF = New SQLite.SQLiteConnection(Variabili.File_DB_CONF & "New=False;")
        ' -------------------------------------------------------------------------------------
        Try
            Variabili.SQ_CON_CONF.Open()
            Variabili.SQ_CMD_CONF = Variabili.SQ_CON_CONF.CreateCommand
            Variabili.SQ_CMD_CONF.CommandText = "SELECT * FROM PYLONTECH ;"
            Variabili.SQ_CMD_CONF.ExecuteNonQuery()
        Catch ex As Exception
            Debug.Print("la tabella PYLONTECH non esiste - la creo - " & ex.Message)
            Errore_Letto = True
        End Try

        If Errore_Letto = False Then
            If IsNothing(Variabili.SQ_CON_CONF) = False Then Variabili.SQ_CON_CONF.Close()
        Else
            Try
                '-------------------------------
                'PYLONTECH
                '-------------------------------

                Variabili.SQ_CMD_CONF.CommandText = "BEGIN TRANSACTION;"
                Variabili.SQ_CMD_CONF.ExecuteNonQuery()
                Variabili.SQ_CMD_CONF.CommandText = "CREATE TABLE IF NOT EXISTS PYLONTECH (Id integer primary key, "
                Variabili.SQ_CMD_CONF.CommandText += "PYL_Abilitato integer, "
                Variabili.SQ_CMD_CONF.CommandText += "PYL_NumeroComStringa varchar(6) "
                Variabili.SQ_CMD_CONF.CommandText += ");"
                Variabili.SQ_CMD_CONF.ExecuteNonQuery()

                Variabili.SQ_CMD_CONF.CommandText = "INSERT INTO PYLONTECH ("
                Variabili.SQ_CMD_CONF.CommandText += "PYL_Abilitato, "
                Variabili.SQ_CMD_CONF.CommandText += "PYL_NumeroComStringa "
                Variabili.SQ_CMD_CONF.CommandText += ") VALUES ("
                ' The default port here is 'COM3', not the 'COM1' used by BMV and LITIO; the row
                ' starts disabled.
                Variabili.SQ_CMD_CONF.CommandText += "0,'COM3' "
                Variabili.SQ_CMD_CONF.CommandText += ");"
                Variabili.SQ_CMD_CONF.ExecuteNonQuery()
                Variabili.SQ_CMD_CONF.CommandText = "COMMIT;"
                Variabili.SQ_CMD_CONF.ExecuteNonQuery()
            Catch ex As Exception
                Debug.Print("CREAZIONE TABELLA PYLONTECH " & ex.Message)
                ' Hands the CONF command to ANNULLA_TRANSAZIONE, so it works on the connection
                ' holding the open transaction.
                ANNULLA_TRANSAZIONE(Variabili.SQ_CMD_CONF, "CREAZIONE TABELLA PYLONTECH")
            Finally
                ' Runs on every path through this branch, so the configuration connection is
                ' closed before the routine returns.
                If IsNothing(Variabili.SQ_CON_CONF) = False Then Variabili.SQ_CON_CONF.Close()
            End Try
        End If

    End Sub
#End Region

End Module
