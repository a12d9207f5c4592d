' Adds tables and columns to existing SQLite databases in place and seeds each new structure with
' default values. Every routine follows the same path: it rebuilds a connection string into a
' module-level field, opens a shared connection, and probes for the table or column with a SELECT,
' treating any exception as "missing". Only when the probe fails does it create the table or
' append the column and write defaults. Four routines use the configuration database through
' SQ_CON_CONF/SQ_CMD_CONF and one uses the data database through SQ_CON_DATI/SQ_CMD_DATI. Because
' these fields are shared and overwritten on each call, the routines must run one at a time.
Imports System.IO
Imports Finisar.SQLite
Imports System.Globalization
Imports System.Management


Partial Module ControlloFile


    ''' <summary>
    ''' Creates the IMPIANTO table with one default row. A second call finds the table and returns
    ''' without touching it.
    ''' </summary>
    Public Sub AGGIUNGI_TABELLA_IMPIANTO()
        Dim NOME_TABELLA_PROVA As Boolean = False
        ' Stores the current time in the module-level AdessoPerDbase as "yyyy-MM-dd HH:mm:ss"
        ' using en-US formatting, so the text does not depend on the machine's regional settings.
        AdessoPerDbase = Format(Date.Now.ToString("yyyy-MM-dd HH:mm:ss", New CultureInfo("en-US")), "")

        ' Makes sure FolderDb exists before any database file is opened.
        If My.Computer.FileSystem.DirectoryExists(FolderDb) = False Then
            My.Computer.FileSystem.CreateDirectory(FolderDb)
        End If

        ' Builds "Data Source=<path>;Version=3;" into the shared File_DB_CONF field. New=False is
        ' appended only for this connection, so the field itself keeps the base string.
        File_DB_CONF = String.Empty
        File_DB_CONF += "Data Source="
        File_DB_CONF += FileDbMivobex_CONF_ConPath
        File_DB_CONF += ";Version=3;"
        SQ_CON_CONF = New SQLiteConnection(File_DB_CONF & "New=False;")

        ' verifichiamo se esiste una/la tabella IMPIANTO
        Try
            ' SQLite rejects a statement naming a missing table when it prepares it, so
            ' ExecuteNonQuery throws. The rows are never read; the call only tests that the
            ' statement is valid.
            SQ_CON_CONF.Open()
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand
            SQ_CMD_CONF.CommandText = "SELECT * FROM IMPIANTO ;"
            SQ_CMD_CONF.ExecuteNonQuery()

        Catch ex As Exception
            ' Any exception sets the flag, including a failure to open the file. In that case
            ' SQ_CMD_CONF still holds whatever command an earlier call left in it.
            Debug.Print("la tabella IMPIANTO non esiste - la creo - " & ex.Message)
            NOME_TABELLA_PROVA = True
        End Try

        ' The probe succeeded, so the table already exists. The connection is closed here because
        ' the Finally below is not reached on this path.
        If NOME_TABELLA_PROVA = False Then
            If Not IsNothing(SQ_CON_CONF) Then
                SQ_CON_CONF.Close()
            End If
            Exit Sub
        End If

        ' non esiste la tabella - la creo
        Try
            ' The transaction makes the table and its seed row appear together. If the insert
            ' fails, the creation is undone as well, and the next call will try again.
            SQ_CMD_CONF.CommandText = "BEGIN TRANSACTION;"
            SQ_CMD_CONF.ExecuteNonQuery()
            ' IF NOT EXISTS keeps creation from failing if the probe failed for a reason other
            ' than a missing table.
            SQ_CMD_CONF.CommandText = "CREATE TABLE IF NOT EXISTS IMPIANTO (Id integer primary key, "
            SQ_CMD_CONF.CommandText += "ImpiantoModelloInverter varchar(20), "
            SQ_CMD_CONF.CommandText += "ImpiantoVoltInverter integer, "
            SQ_CMD_CONF.CommandText += "ImpiantoTotWattPannelli integer, "
            SQ_CMD_CONF.CommandText += "ImpiantoQtyBatteriePerBanco integer, "
            SQ_CMD_CONF.CommandText += "ImpiantoNumBanchiBatteria integer,"
            SQ_CMD_CONF.CommandText += "ImpiantoTotAmpBatterie integer "
            SQ_CMD_CONF.CommandText += ");"
            SQ_CMD_CONF.ExecuteNonQuery()

            ' aggiungo il record solo in fase di creazione
            SQ_CMD_CONF.CommandText = "INSERT INTO IMPIANTO ("
            SQ_CMD_CONF.CommandText += "ImpiantoModelloInverter, "
            SQ_CMD_CONF.CommandText += "ImpiantoVoltInverter, "
            SQ_CMD_CONF.CommandText += "ImpiantoTotWattPannelli, "
            SQ_CMD_CONF.CommandText += "ImpiantoQtyBatteriePerBanco, "
            SQ_CMD_CONF.CommandText += "ImpiantoNumBanchiBatteria, "
            SQ_CMD_CONF.CommandText += "ImpiantoTotAmpBatterie "
            SQ_CMD_CONF.CommandText += ") VALUES ("
            ' Values match the column list in order: the model string, then 48, 3000, 4, 1 and 100
            ' for the five integer columns. This row receives Id 1 as the first row of a new
            ' table.
            SQ_CMD_CONF.CommandText += "'MPP SOLAR 4048 MS', 48, 3000, 4, 1, 100"
            SQ_CMD_CONF.CommandText += ");"
            SQ_CMD_CONF.ExecuteNonQuery()
            SQ_CMD_CONF.CommandText = "COMMIT;"
            SQ_CMD_CONF.ExecuteNonQuery()

        Catch ex As Exception
            Debug.Print("CREAZIONE TABELLA IMPIANTO " & ex.Message)
            ' Passes the shared command and a label to ANNULLA_TRANSAZIONE while the connection is
            ' still open, before the Finally closes it.
            ANNULLA_TRANSAZIONE(SQ_CMD_CONF, "CREAZIONE TABELLA IMPIANTO")
        Finally
            If Not IsNothing(SQ_CON_CONF) Then
                SQ_CON_CONF.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Appends the Seriale_5535 column to CONF and sets it on row Id 1. The same probe-then-alter
    ''' pattern is repeated by the next three routines.
    ''' </summary>
    Public Sub AGGIUNGI_CAMPO_IN_APPEND_Seriale_5535()
        Dim CAMPO_SERIALE_PROVA As Boolean = False

        AdessoPerDbase = Format(Date.Now.ToString("yyyy-MM-dd HH:mm:ss", New CultureInfo("en-US")), "")

        If My.Computer.FileSystem.DirectoryExists(FolderDb) = False Then
            My.Computer.FileSystem.CreateDirectory(FolderDb)
        End If

        File_DB_CONF = String.Empty
        File_DB_CONF += "Data Source="
        File_DB_CONF += FileDbMivobex_CONF_ConPath
        File_DB_CONF += ";Version=3;"

        ' SQ_CON_CONF is replaced by a new connection object. Any connection previously held in
        ' the field is not closed here.
        SQ_CON_CONF = New SQLiteConnection(File_DB_CONF & "New=False;")

        ' verifichiamo se esiste il campo Seriale_5535
        Try
            SQ_CON_CONF.Open()
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand
            ' Selecting the column by name fails at prepare time when CONF lacks it. The same
            ' failure occurs if CONF itself is missing, and then the ALTER below also fails and is
            ' only logged.
            SQ_CMD_CONF.CommandText = "SELECT Seriale_5535 FROM CONF ;"
            SQ_CMD_CONF.ExecuteNonQuery()

        Catch ex As Exception
            Debug.Print("il campo Seriale_5535 non esiste - lo creo - " & ex.Message)
            CAMPO_SERIALE_PROVA = True
        End Try

        If CAMPO_SERIALE_PROVA = False Then
            If Not IsNothing(SQ_CON_CONF) Then
                SQ_CON_CONF.Close()
            End If
            Exit Sub
        End If

        Try
            ' ADD COLUMN leaves the new value NULL in every existing row, which is why the UPDATE
            ' follows.
            SQ_CMD_CONF.CommandText = "ALTER TABLE CONF ADD COLUMN Seriale_5535 varchar(14)"
            SQ_CMD_CONF.ExecuteNonQuery()

            ' Only row Id 1 receives the default '5535'. If that row does not exist, the UPDATE
            ' changes nothing and raises no error.
            SQ_CMD_CONF.CommandText = "UPDATE CONF SET "
            SQ_CMD_CONF.CommandText += "Seriale_5535 = '5535' "
            SQ_CMD_CONF.CommandText += "WHERE Id = 1;"
            SQ_CMD_CONF.ExecuteNonQuery()

        Catch ex As Exception
            ' ALTER and UPDATE are not in a transaction. If the UPDATE fails, the column remains
            ' with NULL, and later calls pass the probe and never write the default.
            Debug.Print("campo Seriale_5535 - " & ex.Message)
        Finally
            If Not IsNothing(SQ_CON_CONF) Then
                SQ_CON_CONF.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Appends VerboseAbilitato to CONF as an integer, with the same probe, alter and update steps
    ''' as the Seriale_5535 routine.
    ''' </summary>
    Public Sub AGGIUNGI_CAMPO_IN_APPEND_VERBOSE_ABILITATO()
        Dim CAMPO_VERBOSE_ABILITATO_PROVA As Boolean = False

        AdessoPerDbase = Format(Date.Now.ToString("yyyy-MM-dd HH:mm:ss", New CultureInfo("en-US")), "")

        If My.Computer.FileSystem.DirectoryExists(FolderDb) = False Then
            My.Computer.FileSystem.CreateDirectory(FolderDb)
        End If

        File_DB_CONF = String.Empty
        File_DB_CONF += "Data Source="
        File_DB_CONF += FileDbMivobex_CONF_ConPath
        File_DB_CONF += ";Version=3;"

        SQ_CON_CONF = New SQLiteConnection(File_DB_CONF & "New=False;")

        ' verifichiamo se esiste il campo VerboseAbilitato
        Try
            SQ_CON_CONF.Open()
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand
            SQ_CMD_CONF.CommandText = "SELECT VerboseAbilitato FROM CONF ;"
            SQ_CMD_CONF.ExecuteNonQuery()

        Catch ex As Exception
            Debug.Print("il campo VerboseAbilitato non esiste - lo creo - " & ex.Message)
            CAMPO_VERBOSE_ABILITATO_PROVA = True
        End Try

        If CAMPO_VERBOSE_ABILITATO_PROVA = False Then
            If Not IsNothing(SQ_CON_CONF) Then
                SQ_CON_CONF.Close()
            End If
            Exit Sub
        End If

        Try
            ' instero un nuovo campo in append 
            SQ_CMD_CONF.CommandText = "ALTER TABLE CONF ADD COLUMN VerboseAbilitato integer "
            SQ_CMD_CONF.ExecuteNonQuery()

            SQ_CMD_CONF.CommandText = "UPDATE CONF SET "
            ' Row Id 1 starts at 0; other rows keep NULL from the ALTER.
            SQ_CMD_CONF.CommandText += "VerboseAbilitato = 0 "
            SQ_CMD_CONF.CommandText += "WHERE Id = 1;"
            SQ_CMD_CONF.ExecuteNonQuery()

        Catch ex As Exception
            Debug.Print("VerboseAbilitato - " & ex.Message)
        Finally
            If Not IsNothing(SQ_CON_CONF) Then
                SQ_CON_CONF.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Appends MinutiGraficoDinamico to CONF and gives row Id 1 the default of 5.
    ''' </summary>
    Public Sub AGGIUNGI_CAMPO_IN_APPEND_MINUTI_GRAFICO_DINAMICO()
        Dim CAMPO_MINUTI_PROVA As Boolean = False

        AdessoPerDbase = Format(Date.Now.ToString("yyyy-MM-dd HH:mm:ss", New CultureInfo("en-US")), "")

        If My.Computer.FileSystem.DirectoryExists(FolderDb) = False Then
            My.Computer.FileSystem.CreateDirectory(FolderDb)
        End If

        File_DB_CONF = String.Empty
        File_DB_CONF += "Data Source="
        File_DB_CONF += FileDbMivobex_CONF_ConPath
        File_DB_CONF += ";Version=3;"

        SQ_CON_CONF = New SQLiteConnection(File_DB_CONF & "New=False;")

        ' verifichiamo se esiste il campo MinutiGraficoDinamico
        Try
            SQ_CON_CONF.Open()
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand
            SQ_CMD_CONF.CommandText = "SELECT MinutiGraficoDinamico FROM CONF ;"
            SQ_CMD_CONF.ExecuteNonQuery()

        Catch ex As Exception
            Debug.Print("il campo MinutiGraficoDinamico non esiste - lo creo - " & ex.Message)
            CAMPO_MINUTI_PROVA = True
        End Try

        If CAMPO_MINUTI_PROVA = False Then
            If Not IsNothing(SQ_CON_CONF) Then
                SQ_CON_CONF.Close()
            End If
            Exit Sub
        End If

        Try
            ' instero un nuovo campo in append 
            SQ_CMD_CONF.CommandText = "ALTER TABLE CONF ADD COLUMN MinutiGraficoDinamico integer "
            SQ_CMD_CONF.ExecuteNonQuery()

            SQ_CMD_CONF.CommandText = "UPDATE CONF SET "
            ' The default is written only to row Id 1.
            SQ_CMD_CONF.CommandText += "MinutiGraficoDinamico = 5 "
            SQ_CMD_CONF.CommandText += "WHERE Id = 1;"
            SQ_CMD_CONF.ExecuteNonQuery()

        Catch ex As Exception
            Debug.Print("MinutiGraficoDinamico - " & ex.Message)
        Finally
            If Not IsNothing(SQ_CON_CONF) Then
                SQ_CON_CONF.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Adds two integer columns to the SONOFF table in a single routine and seeds both on row Id 1.
    ''' </summary>
    Public Sub AGGIUNGI_CAMPI_IN_APPEND_SOGLIA_SURPLUS_SENZA_FLOAT()
        Dim CAMPI_SOGLIA_SURPLUS_SENZA_FLOAT_PROVA As Boolean = False

        AdessoPerDbase = Format(Date.Now.ToString("yyyy-MM-dd HH:mm:ss", New CultureInfo("en-US")), "")

        If My.Computer.FileSystem.DirectoryExists(FolderDb) = False Then
            My.Computer.FileSystem.CreateDirectory(FolderDb)
        End If

        File_DB_CONF = String.Empty
        File_DB_CONF += "Data Source="
        File_DB_CONF += FileDbMivobex_CONF_ConPath
        File_DB_CONF += ";Version=3;"

        SQ_CON_CONF = New SQLiteConnection(File_DB_CONF & "New=False;")

        ' verifichiamo se esiste il campo SONOFF_SogliaSurplusSenzaFloat
        Try
            SQ_CON_CONF.Open()
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand
            ' Only the first of the two columns is probed. If a previous run added
            ' SONOFF_SogliaSurplusSenzaFloat but not SONOFF_Surplus_Isteresi_Senza_Float, this
            ' probe succeeds and the second column is not added.
            SQ_CMD_CONF.CommandText = "SELECT SONOFF_SogliaSurplusSenzaFloat FROM SONOFF ;"
            SQ_CMD_CONF.ExecuteNonQuery()

        Catch ex As Exception
            Debug.Print("i campi SONOFF_SOGLIA_SURPLUS_SENZA_FLOAT non esistono - li creo - " & ex.Message)
            CAMPI_SOGLIA_SURPLUS_SENZA_FLOAT_PROVA = True
        End Try

        If CAMPI_SOGLIA_SURPLUS_SENZA_FLOAT_PROVA = False Then
            If Not IsNothing(SQ_CON_CONF) Then
                SQ_CON_CONF.Close()
            End If
            Exit Sub
        End If

        Try
            ' instero un nuovo campo in append 
            SQ_CMD_CONF.CommandText = "ALTER TABLE SONOFF ADD COLUMN "
            SQ_CMD_CONF.CommandText += "SONOFF_SogliaSurplusSenzaFloat Integer"
            SQ_CMD_CONF.ExecuteNonQuery()

            ' SQLite adds one column per ALTER TABLE statement, so the second column needs its own
            ' statement.
            SQ_CMD_CONF.CommandText = "ALTER TABLE SONOFF ADD COLUMN "
            SQ_CMD_CONF.CommandText += "SONOFF_Surplus_Isteresi_Senza_Float Integer"
            SQ_CMD_CONF.ExecuteNonQuery()

            ' One UPDATE sets both new columns on row Id 1: 3500 for the threshold and 30 for the
            ' hysteresis.
            SQ_CMD_CONF.CommandText = "UPDATE SONOFF Set "
            SQ_CMD_CONF.CommandText += "SONOFF_SogliaSurplusSenzaFloat = 3500, "
            SQ_CMD_CONF.CommandText += "SONOFF_Surplus_Isteresi_Senza_Float = 30 "
            SQ_CMD_CONF.CommandText += "WHERE Id = 1;"
            SQ_CMD_CONF.ExecuteNonQuery()

        Catch ex As Exception
            Debug.Print("AGGIUNGI_CAMPI_IN_APPEND_SOGLIA_SURPLUS_SENZA_FLOAT - " & ex.Message)
        Finally
            If Not IsNothing(SQ_CON_CONF) Then
                SQ_CON_CONF.Close()
            End If
        End Try
    End Sub

    ' per la tabella PICCHI
    Public Sub AGGIUNGI_TABELLA_PICCHI_GIORNALIERI()

        Dim NOME_TABELLA_PROVA As Boolean = False
        ' Holds today's date as "yyyy-MM-dd", 10 characters, which exactly fills the Picchi_Giorno
        ' varchar(10) column of the seed row.
        Dim DATA_PER_DB As String

        ' essendo in append questo campo prendo in costante l'oggi
        DATA_PER_DB = Format(Date.Now.ToString("yyyy-MM-dd", New CultureInfo("en-US")), "")

        If My.Computer.FileSystem.DirectoryExists(FolderDb) = False Then
            My.Computer.FileSystem.CreateDirectory(FolderDb)
        End If

        ' Same connection-string construction as above, but aimed at the data database through
        ' File_DB_DATI and the SQ_CON_DATI/SQ_CMD_DATI pair.
        File_DB_DATI = String.Empty
        File_DB_DATI += "Data Source="
        File_DB_DATI += FileDbMivobex_DATI_conPath
        File_DB_DATI += ";Version=3;"

        SQ_CON_DATI = New SQLiteConnection(File_DB_DATI & "New=False;")

        ' verifichiamo se esiste una/la tabella PICCHI
        Try
            SQ_CON_DATI.Open()
            SQ_CMD_DATI = SQ_CON_DATI.CreateCommand

            ' Same existence probe as for IMPIANTO, run against PICCHI in the data database.
            SQ_CMD_DATI.CommandText = "SELECT * FROM PICCHI ;"
            SQ_CMD_DATI.ExecuteNonQuery()

        Catch ex As Exception
            Debug.Print("la tabella PICCHI non esiste - la creo - " & ex.Message)
            NOME_TABELLA_PROVA = True
        End Try


        If NOME_TABELLA_PROVA = False Then
            If Not IsNothing(SQ_CON_DATI) Then
                SQ_CON_DATI.Close()
            End If
            Exit Sub
        End If

        ' non esiste la tabella - la creo
        Try
            ' Four groups, 1, 2, 3 and P, each hold a W time and integer value and a V time and
            ' real value. The varchar(5) time fields fit an "HH:mm" string such as '00:00'.
            SQ_CMD_DATI.CommandText = "CREATE TABLE IF NOT EXISTS PICCHI (Id integer primary key, "
            SQ_CMD_DATI.CommandText += "Picchi_Giorno varchar(10), "
            SQ_CMD_DATI.CommandText += "Picchi_1_W_Ora varchar(5), "
            SQ_CMD_DATI.CommandText += "Picchi_1_W_Val integer, "
            SQ_CMD_DATI.CommandText += "Picchi_1_V_Ora varchar(5), "
            SQ_CMD_DATI.CommandText += "Picchi_1_V_Val real, "

            SQ_CMD_DATI.CommandText += "Picchi_2_W_Ora varchar(5), "
            SQ_CMD_DATI.CommandText += "Picchi_2_W_Val integer, "
            SQ_CMD_DATI.CommandText += "Picchi_2_V_Ora varchar(5), "
            SQ_CMD_DATI.CommandText += "Picchi_2_V_Val real, "

            SQ_CMD_DATI.CommandText += "Picchi_3_W_Ora varchar(5), "
            SQ_CMD_DATI.CommandText += "Picchi_3_W_Val integer, "
            SQ_CMD_DATI.CommandText += "Picchi_3_V_Ora varchar(5), "
            SQ_CMD_DATI.CommandText += "Picchi_3_V_Val real, "

            SQ_CMD_DATI.CommandText += "Picchi_P_W_Ora varchar(5), "
            SQ_CMD_DATI.CommandText += "Picchi_P_W_Val integer, "
            SQ_CMD_DATI.CommandText += "Picchi_P_V_Ora varchar(5), "
            SQ_CMD_DATI.CommandText += "Picchi_P_V_Val real "

            SQ_CMD_DATI.CommandText += ");"
            SQ_CMD_DATI.ExecuteNonQuery()

            ' aggiungo il record solo in fase di creazione
            SQ_CMD_DATI.CommandText = "INSERT INTO PICCHI ("
            SQ_CMD_DATI.CommandText += "Picchi_Giorno, "

            SQ_CMD_DATI.CommandText += "Picchi_1_W_Ora, "
            SQ_CMD_DATI.CommandText += "Picchi_1_W_Val, "
            SQ_CMD_DATI.CommandText += "Picchi_1_V_Ora, "
            SQ_CMD_DATI.CommandText += "Picchi_1_V_Val, "

            SQ_CMD_DATI.CommandText += "Picchi_2_W_Ora, "
            SQ_CMD_DATI.CommandText += "Picchi_2_W_Val, "
            SQ_CMD_DATI.CommandText += "Picchi_2_V_Ora, "
            SQ_CMD_DATI.CommandText += "Picchi_2_V_Val, "

            SQ_CMD_DATI.CommandText += "Picchi_3_W_Ora, "
            SQ_CMD_DATI.CommandText += "Picchi_3_W_Val, "
            SQ_CMD_DATI.CommandText += "Picchi_3_V_Ora, "
            SQ_CMD_DATI.CommandText += "Picchi_3_V_Val, "

            SQ_CMD_DATI.CommandText += "Picchi_P_W_Ora, "
            SQ_CMD_DATI.CommandText += "Picchi_P_W_Val, "
            SQ_CMD_DATI.CommandText += "Picchi_P_V_Ora, "
            SQ_CMD_DATI.CommandText += "Picchi_P_V_Val "

            SQ_CMD_DATI.CommandText += ") VALUES ("
            ' The date comes from a fixed format with no quotes in it, so concatenating it
            ' directly into the SQL keeps the literal well formed.
            SQ_CMD_DATI.CommandText += "'" & DATA_PER_DB & "',"
            ' Each line fills one group in column order: W time, W value, V time, V value. All
            ' times start at '00:00' and all values at 0.
            SQ_CMD_DATI.CommandText += "'00:00',0,'00:00',0,"
            SQ_CMD_DATI.CommandText += "'00:00',0,'00:00',0,"
            SQ_CMD_DATI.CommandText += "'00:00',0,'00:00',0,"
            SQ_CMD_DATI.CommandText += "'00:00',0,'00:00',0"

            SQ_CMD_DATI.CommandText += ");"
            SQ_CMD_DATI.ExecuteNonQuery()

        Catch ex As Exception
            ' These statements are not in a transaction, unlike the IMPIANTO routine. If the
            ' INSERT fails, the table stays without a row, and later calls find the table and
            ' return before inserting.
            Debug.Print("CREAZIONE TABELLA PICCHI " & ex.Message)
        Finally
            If Not IsNothing(SQ_CON_DATI) Then
                SQ_CON_DATI.Close()
            End If
        End Try
    End Sub

End Module
