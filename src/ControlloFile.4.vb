' Brings an existing SQLite configuration database up to the expected schema at run time, and
' creates the SQLite log database once when its file is missing. Each configuration method
' rebuilds the shared connection string Variabili.File_DB_CONF from
' Variabili.FileDbMivobex_CONF_ConPath, replaces the shared connection Variabili.SQ_CON_CONF and
' command Variabili.SQ_CMD_CONF, runs a probe SELECT, and takes the creation branch only when that
' probe throws. New tables get one seeded row, and new columns get a default written into row Id =
' 1. Every method closes its connection before returning, so the methods can run in any order, but
' not at the same time, because they share those fields. Failures while creating objects are only
' written to Debug output and are never passed back to the caller.
Imports System.IO
Imports System.Data.SqlClient
Imports Finisar.SQLite
Imports Microsoft.VisualBasic
Imports System.Globalization
'------------------------------------------------------------------------------------------------
'------------------------------------------------------------------------------------------------
Partial Module ControlloFile
    ''' <summary>
    ''' Ensures the TEMPRUM table exists in the configuration database, creating it with a single
    ''' disabled default row when the probe fails.
    ''' </summary>
    Public Sub AGGIUNGI_TABELLA_TEMPRUM()
        Dim FlagErrore As Boolean = False

        ' Refreshes the shared timestamp in a fixed 24-hour "yyyy-MM-dd HH:mm:ss" layout under
        ' en-US culture, so the text does not depend on the machine's regional settings.
        Variabili.AdessoPerDbase = Format(System.DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss", New CultureInfo("en-US")), "")

        ' Creates the folder named by Variabili.FolderDb if it is missing, so that it exists
        ' before the connection is opened.
        If My.Computer.FileSystem.DirectoryExists(Variabili.FolderDb) = False Then
            My.Computer.FileSystem.CreateDirectory(Variabili.FolderDb)
        End If

        Variabili.File_DB_CONF = String.Empty
        Variabili.File_DB_CONF &= "Data Source="
        Variabili.File_DB_CONF &= Variabili.FileDbMivobex_CONF_ConPath
        Variabili.File_DB_CONF &= ";Version=3;"

        ' New=False asks the Finisar provider to open an existing database file rather than start
        ' a new one.
        Variabili.SQ_CON_CONF = New SQLiteConnection(Variabili.File_DB_CONF & "New=False;")

        Try
            Variabili.SQ_CON_CONF.Open()
            Variabili.SQ_CMD_CONF = Variabili.SQ_CON_CONF.CreateCommand
            ' The probe's rows are discarded; only whether ExecuteNonQuery throws matters. Any
            ' exception in this Try, including one raised by Open, sends control to the creation
            ' branch.
            Variabili.SQ_CMD_CONF.CommandText = "SELECT * FROM TEMPRUM ;"
            Variabili.SQ_CMD_CONF.ExecuteNonQuery()
        Catch ex As Exception
            Debug.Print("la tabella TEMPRUM non esiste - la creo - " & ex.Message)
            FlagErrore = True
        End Try

        ' The creation branch reuses the command created during the probe, so it depends on the
        ' probe having got as far as CreateCommand.
        If FlagErrore = True Then
            Try
                ' The explicit transaction groups CREATE and the seed INSERT, so a failure between
                ' them can be handed to ANNULLA_TRANSAZIONE together with the shared command and a
                ' label.
                Variabili.SQ_CMD_CONF.CommandText = "BEGIN TRANSACTION;"
                Variabili.SQ_CMD_CONF.ExecuteNonQuery()
                ' IF NOT EXISTS keeps this step harmless if the probe failed for some reason other
                ' than a missing table.
                Variabili.SQ_CMD_CONF.CommandText = "CREATE TABLE IF NOT EXISTS TEMPRUM (Id integer primary key, "
                Variabili.SQ_CMD_CONF.CommandText &= "TemprumAbilitato integer, "
                Variabili.SQ_CMD_CONF.CommandText &= "TemprumIP varchar(15) "
                Variabili.SQ_CMD_CONF.CommandText &= ");"
                Variabili.SQ_CMD_CONF.ExecuteNonQuery()

                Variabili.SQ_CMD_CONF.CommandText = "INSERT INTO TEMPRUM ("
                Variabili.SQ_CMD_CONF.CommandText &= "TemprumAbilitato, "
                Variabili.SQ_CMD_CONF.CommandText &= "TemprumIP "
                Variabili.SQ_CMD_CONF.CommandText &= ") VALUES ("
                ' The seed row is disabled (0) and carries a default address. Id is left out, so
                ' SQLite assigns it through the integer primary key, which gives 1 on an empty
                ' table.
                Variabili.SQ_CMD_CONF.CommandText &= "0,'192.168.1.90'"
                Variabili.SQ_CMD_CONF.CommandText &= ");"
                Variabili.SQ_CMD_CONF.ExecuteNonQuery()
                Variabili.SQ_CMD_CONF.CommandText = "COMMIT;"
                Variabili.SQ_CMD_CONF.ExecuteNonQuery()

            Catch ex2 As Exception
                Debug.Print("CREAZIONE TABELLA TEMPRUM " & ex2.Message)
                ANNULLA_TRANSAZIONE(Variabili.SQ_CMD_CONF, "CREAZIONE TABELLA TEMPRUM")
            Finally
                ' The Finally closes the connection whether the creation commits or fails.
                If Not IsNothing(Variabili.SQ_CON_CONF) Then
                    Variabili.SQ_CON_CONF.Close()
                End If
            End Try
        Else
            ' When the probe succeeds the table already exists, so nothing is created and the
            ' connection is just closed.
            If Not IsNothing(Variabili.SQ_CON_CONF) Then
                Variabili.SQ_CON_CONF.Close()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Follows the same probe-then-create pattern as AGGIUNGI_TABELLA_TEMPRUM, applied to the
    ''' PLURITEMP table.
    ''' </summary>
    Public Sub AGGIUNGI_TABELLA_PLURITEMP()
        Dim FlagErrore As Boolean = False

        Variabili.AdessoPerDbase = Format(System.DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss", New CultureInfo("en-US")), "")

        If My.Computer.FileSystem.DirectoryExists(Variabili.FolderDb) = False Then
            My.Computer.FileSystem.CreateDirectory(Variabili.FolderDb)
        End If

        Variabili.File_DB_CONF = String.Empty
        Variabili.File_DB_CONF &= "Data Source="
        Variabili.File_DB_CONF &= Variabili.FileDbMivobex_CONF_ConPath
        Variabili.File_DB_CONF &= ";Version=3;"

        Variabili.SQ_CON_CONF = New SQLiteConnection(Variabili.File_DB_CONF & "New=False;")

        Try
            Variabili.SQ_CON_CONF.Open()
            Variabili.SQ_CMD_CONF = Variabili.SQ_CON_CONF.CreateCommand
            Variabili.SQ_CMD_CONF.CommandText = "SELECT * FROM PLURITEMP ;"
            Variabili.SQ_CMD_CONF.ExecuteNonQuery()
        Catch ex As Exception
            Debug.Print("la tabella PLURITEMP non esiste - la creo - " & ex.Message)
            FlagErrore = True
        End Try

        If FlagErrore = True Then
            Try
                Variabili.SQ_CMD_CONF.CommandText = "BEGIN TRANSACTION;"
                Variabili.SQ_CMD_CONF.ExecuteNonQuery()
                ' The column names differ from those of TEMPRUM only in their prefix. The table
                ' has the same shape: an Id, an integer flag and a 15-character address.
                Variabili.SQ_CMD_CONF.CommandText = "CREATE TABLE IF NOT EXISTS PLURITEMP (Id integer primary key, "
                Variabili.SQ_CMD_CONF.CommandText &= "PluriTempAbilitato integer, "
                Variabili.SQ_CMD_CONF.CommandText &= "PluriTempIP varchar(15) "
                Variabili.SQ_CMD_CONF.CommandText &= ");"
                Variabili.SQ_CMD_CONF.ExecuteNonQuery()

                ' The extra spaces before the parenthesis make no difference to the SQL.
                Variabili.SQ_CMD_CONF.CommandText = "INSERT INTO PLURITEMP     ("
                Variabili.SQ_CMD_CONF.CommandText &= "PluriTempAbilitato, "
                Variabili.SQ_CMD_CONF.CommandText &= "PluriTempIP "
                Variabili.SQ_CMD_CONF.CommandText &= ") VALUES ("
                ' The seeded address differs from TEMPRUM's by its last octet (.91 against .90),
                ' so the two tables start with distinct defaults.
                Variabili.SQ_CMD_CONF.CommandText &= "0,'192.168.1.91'"
                Variabili.SQ_CMD_CONF.CommandText &= ");"
                Variabili.SQ_CMD_CONF.ExecuteNonQuery()
                Variabili.SQ_CMD_CONF.CommandText = "COMMIT;"
                Variabili.SQ_CMD_CONF.ExecuteNonQuery()

            Catch ex2 As Exception
                Debug.Print("CREAZIONE TABELLA PLURITEMP " & ex2.Message)
                ' The label passed here lets the log output tell this rollback apart from the
                ' TEMPRUM one.
                ANNULLA_TRANSAZIONE(Variabili.SQ_CMD_CONF, "CREAZIONE TABELLA PLURITEMP")
            Finally
                If Not IsNothing(Variabili.SQ_CON_CONF) Then
                    Variabili.SQ_CON_CONF.Close()
                End If
            End Try
        Else
            If Not IsNothing(Variabili.SQ_CON_CONF) Then
                Variabili.SQ_CON_CONF.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds the integer column AllarmeQPIWS_55 to ALLARME_INVIO when the probe shows it is missing,
    ''' then sets it to 0 on row Id = 1.
    ''' </summary>
    Public Sub AGGIUNGI_CAMPO_IN_APPEND_ALLARME_55()
        Dim FlagErrore As Boolean = False

        Variabili.AdessoPerDbase = Format(System.DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss", New CultureInfo("en-US")), "")

        If My.Computer.FileSystem.DirectoryExists(Variabili.FolderDb) = False Then
            My.Computer.FileSystem.CreateDirectory(Variabili.FolderDb)
        End If

        Variabili.File_DB_CONF = String.Empty
        Variabili.File_DB_CONF &= "Data Source="
        Variabili.File_DB_CONF &= Variabili.FileDbMivobex_CONF_ConPath
        Variabili.File_DB_CONF &= ";Version=3;"

        Variabili.SQ_CON_CONF = New SQLiteConnection(Variabili.File_DB_CONF & "New=False;")

        Try
            Variabili.SQ_CON_CONF.Open()
            Variabili.SQ_CMD_CONF = Variabili.SQ_CON_CONF.CreateCommand
            ' Naming the column in the SELECT makes SQLite raise "no such column" when it is
            ' absent. A missing ALLARME_INVIO table also throws here, and then the ALTER below
            ' fails as well and is only logged.
            Variabili.SQ_CMD_CONF.CommandText = "SELECT AllarmeQPIWS_55 FROM ALLARME_INVIO ;"
            Variabili.SQ_CMD_CONF.ExecuteNonQuery()
        Catch ex As Exception
            Debug.Print("il campo AllarmeQPIWS_55 non esiste - lo creo - " & ex.Message)
            FlagErrore = True
        End Try

        ' Unlike the table methods, this branch uses no transaction. The ALTER and the UPDATE each
        ' take effect on their own, so if the UPDATE fails the column still exists but holds NULL.
        If FlagErrore = True Then
            Try
                ' SQLite's ADD COLUMN fills every existing row with NULL for the new column.
                Variabili.SQ_CMD_CONF.CommandText = "ALTER TABLE ALLARME_INVIO ADD COLUMN AllarmeQPIWS_55 integer "
                Variabili.SQ_CMD_CONF.ExecuteNonQuery()

                Variabili.SQ_CMD_CONF.CommandText = "UPDATE ALLARME_INVIO SET "
                Variabili.SQ_CMD_CONF.CommandText &= "AllarmeQPIWS_55 = 0 "
                ' Only row Id = 1 receives the default. Any other rows keep NULL, and a table with
                ' no row 1 is left entirely NULL without any error.
                Variabili.SQ_CMD_CONF.CommandText &= "WHERE Id = 1;"
                Variabili.SQ_CMD_CONF.ExecuteNonQuery()

            Catch ex2 As Exception
                ' No rollback is attempted here; the message is only printed.
                Debug.Print("AllarmeQPIWS_55 - " & ex2.Message)
            Finally
                If Not IsNothing(Variabili.SQ_CON_CONF) Then
                    Variabili.SQ_CON_CONF.Close()
                End If
            End Try
        Else
            If Not IsNothing(Variabili.SQ_CON_CONF) Then
                Variabili.SQ_CON_CONF.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds two CONF columns: OrarioRestartRilascioMemoria, a five-character time text, and
    ''' RRM_Abilitato, an integer flag. It then seeds both on row Id = 1.
    ''' </summary>
    Public Sub AGGIUNGI_CAMPO_IN_APPEND_RESTART_RILASCIO_MEMORIA()
        Dim FlagErrore As Boolean = False

        Variabili.AdessoPerDbase = Format(System.DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss", New CultureInfo("en-US")), "")

        If My.Computer.FileSystem.DirectoryExists(Variabili.FolderDb) = False Then
            My.Computer.FileSystem.CreateDirectory(Variabili.FolderDb)
        End If

        Variabili.File_DB_CONF = String.Empty
        Variabili.File_DB_CONF &= "Data Source="
        Variabili.File_DB_CONF &= Variabili.FileDbMivobex_CONF_ConPath
        Variabili.File_DB_CONF &= ";Version=3;"

        Variabili.SQ_CON_CONF = New SQLiteConnection(Variabili.File_DB_CONF & "New=False;")

        Try
            Variabili.SQ_CON_CONF.Open()
            Variabili.SQ_CMD_CONF = Variabili.SQ_CON_CONF.CreateCommand
            ' Only the first column is probed. If it already exists, RRM_Abilitato is never
            ' checked, so the second column is added only in the same run that adds the first.
            Variabili.SQ_CMD_CONF.CommandText = "SELECT OrarioRestartRilascioMemoria FROM CONF ;"
            Variabili.SQ_CMD_CONF.ExecuteNonQuery()
        Catch ex As Exception
            Debug.Print("il campo OrarioRestartRilascioMemoria non esiste - lo creo - " & ex.Message)
            FlagErrore = True
        End Try

        If FlagErrore = True Then
            Try
                Variabili.SQ_CMD_CONF.CommandText = "ALTER TABLE CONF ADD COLUMN OrarioRestartRilascioMemoria varchar(5) "
                Variabili.SQ_CMD_CONF.ExecuteNonQuery()

                ' If this second ALTER fails, the first column stays added, and later probes will
                ' then succeed and skip this branch.
                Variabili.SQ_CMD_CONF.CommandText = "ALTER TABLE CONF ADD COLUMN RRM_Abilitato integer "
                Variabili.SQ_CMD_CONF.ExecuteNonQuery()

                Variabili.SQ_CMD_CONF.CommandText = "UPDATE CONF SET "
                ' '00:30' fills the varchar(5) column exactly in HH:mm form, with five characters.
                Variabili.SQ_CMD_CONF.CommandText &= "OrarioRestartRilascioMemoria = '00:30', "
                Variabili.SQ_CMD_CONF.CommandText &= "RRM_Abilitato = 0 "
                Variabili.SQ_CMD_CONF.CommandText &= "WHERE Id = 1;"
                Variabili.SQ_CMD_CONF.ExecuteNonQuery()

            Catch ex2 As Exception
                Debug.Print("OrarioRestartRilascioMemoria - " & ex2.Message)
            Finally
                If Not IsNothing(Variabili.SQ_CON_CONF) Then
                    Variabili.SQ_CON_CONF.Close()
                End If
            End Try
        Else
            If Not IsNothing(Variabili.SQ_CON_CONF) Then
                Variabili.SQ_CON_CONF.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds the integer column EqGestione to CONF when the probe fails, and sets it to 0 on row Id
    ''' = 1.
    ''' </summary>
    Public Sub AGGIUNGI_CAMPO_IN_APPEND_EQGESTIONE()
        Dim FlagErrore As Boolean = False

        Variabili.AdessoPerDbase = Format(System.DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss", New CultureInfo("en-US")), "")

        If My.Computer.FileSystem.DirectoryExists(Variabili.FolderDb) = False Then
            My.Computer.FileSystem.CreateDirectory(Variabili.FolderDb)
        End If

        Variabili.File_DB_CONF = String.Empty
        Variabili.File_DB_CONF &= "Data Source="
        Variabili.File_DB_CONF &= Variabili.FileDbMivobex_CONF_ConPath
        Variabili.File_DB_CONF &= ";Version=3;"

        Variabili.SQ_CON_CONF = New SQLiteConnection(Variabili.File_DB_CONF & "New=False;")

        Try
            Variabili.SQ_CON_CONF.Open()
            Variabili.SQ_CMD_CONF = Variabili.SQ_CON_CONF.CreateCommand
            ' Uses the same probe technique as the other column methods: the SELECT throws only if
            ' the column or the CONF table is missing, or if the connection could not be opened.
            Variabili.SQ_CMD_CONF.CommandText = "SELECT EqGestione FROM CONF ;"
            Variabili.SQ_CMD_CONF.ExecuteNonQuery()
        Catch ex As Exception
            Debug.Print("il campo EqGestione non esiste - lo creo - " & ex.Message)
            FlagErrore = True
        End Try

        If FlagErrore = True Then
            Try
                Variabili.SQ_CMD_CONF.CommandText = "ALTER TABLE CONF ADD COLUMN EqGestione integer "
                Variabili.SQ_CMD_CONF.ExecuteNonQuery()

                Variabili.SQ_CMD_CONF.CommandText = "UPDATE CONF SET "
                Variabili.SQ_CMD_CONF.CommandText &= "EqGestione = 0 "
                Variabili.SQ_CMD_CONF.CommandText &= "WHERE Id = 1;"
                Variabili.SQ_CMD_CONF.ExecuteNonQuery()

            Catch ex2 As Exception
                Debug.Print("EqGestione - " & ex2.Message)
            Finally
                If Not IsNothing(Variabili.SQ_CON_CONF) Then
                    Variabili.SQ_CON_CONF.Close()
                End If
            End Try
        Else
            If Not IsNothing(Variabili.SQ_CON_CONF) Then
                Variabili.SQ_CON_CONF.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds the integer column FondoScalaGraDin_kW to CONF when the probe fails, and gives row Id =
    ''' 1 the value 5.
    ''' </summary>
    Public Sub AGGIUNGI_CAMPO_IN_APPEND_FONDOSCALA_KW_GRAFICO_DINAMICO()
        Dim FlagErrore As Boolean = False

        Variabili.AdessoPerDbase = Format(System.DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss", New CultureInfo("en-US")), "")

        If My.Computer.FileSystem.DirectoryExists(Variabili.FolderDb) = False Then
            My.Computer.FileSystem.CreateDirectory(Variabili.FolderDb)
        End If

        Variabili.File_DB_CONF = String.Empty
        Variabili.File_DB_CONF &= "Data Source="
        Variabili.File_DB_CONF &= Variabili.FileDbMivobex_CONF_ConPath
        Variabili.File_DB_CONF &= ";Version=3;"

        Variabili.SQ_CON_CONF = New SQLiteConnection(Variabili.File_DB_CONF & "New=False;")

        Try
            Variabili.SQ_CON_CONF.Open()
            Variabili.SQ_CMD_CONF = Variabili.SQ_CON_CONF.CreateCommand
            Variabili.SQ_CMD_CONF.CommandText = "SELECT FondoScalaGraDin_kW FROM CONF ;"
            Variabili.SQ_CMD_CONF.ExecuteNonQuery()
        Catch ex As Exception
            Debug.Print("il campo FondoScalaGraDin_kW non esiste - lo creo - " & ex.Message)
            FlagErrore = True
        End Try

        If FlagErrore = True Then
            Try
                Variabili.SQ_CMD_CONF.CommandText = "ALTER TABLE CONF ADD COLUMN FondoScalaGraDin_kW integer "
                Variabili.SQ_CMD_CONF.ExecuteNonQuery()

                Variabili.SQ_CMD_CONF.CommandText = "UPDATE CONF SET "
                ' Unlike the other new columns, which start at 0, this one starts at 5. Any code
                ' that reads it sees 5 on row 1 straight after the upgrade.
                Variabili.SQ_CMD_CONF.CommandText &= "FondoScalaGraDin_kW = 5 "
                Variabili.SQ_CMD_CONF.CommandText &= "WHERE Id = 1;"
                Variabili.SQ_CMD_CONF.ExecuteNonQuery()

            Catch ex2 As Exception
                Debug.Print("FondoScalaGraDin_kW - " & ex2.Message)
            Finally
                If Not IsNothing(Variabili.SQ_CON_CONF) Then
                    Variabili.SQ_CON_CONF.Close()
                End If
            End Try
        Else
            If Not IsNothing(Variabili.SQ_CON_CONF) Then
                Variabili.SQ_CON_CONF.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds the text column TimeZoneStringa to CONF when the probe fails, and seeds row Id = 1 with
    ''' a time-zone identifier.
    ''' </summary>
    Public Sub AGGIUNGI_CAMPO_IN_APPEND_TIMEZONESTRINGA()
        Dim FlagErrore As Boolean = False

        Variabili.AdessoPerDbase = Format(System.DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss", New CultureInfo("en-US")), "")

        If My.Computer.FileSystem.DirectoryExists(Variabili.FolderDb) = False Then
            My.Computer.FileSystem.CreateDirectory(Variabili.FolderDb)
        End If

        Variabili.File_DB_CONF = String.Empty
        Variabili.File_DB_CONF &= "Data Source="
        Variabili.File_DB_CONF &= Variabili.FileDbMivobex_CONF_ConPath
        Variabili.File_DB_CONF &= ";Version=3;"

        Variabili.SQ_CON_CONF = New SQLiteConnection(Variabili.File_DB_CONF & "New=False;")

        Try
            Variabili.SQ_CON_CONF.Open()
            Variabili.SQ_CMD_CONF = Variabili.SQ_CON_CONF.CreateCommand
            Variabili.SQ_CMD_CONF.CommandText = "SELECT TimeZoneStringa FROM CONF ;"
            Variabili.SQ_CMD_CONF.ExecuteNonQuery()
        Catch ex As Exception
            Debug.Print("il campo TimeZoneStringa non esiste - lo creo - " & ex.Message)
            FlagErrore = True
        End Try

        If FlagErrore = True Then
            Try
                ' varchar(20) leaves room for the 11-character seed 'Europe/Rome'. It is the limit
                ' to check if a longer identifier is ever used as the default.
                Variabili.SQ_CMD_CONF.CommandText = "ALTER TABLE CONF ADD COLUMN TimeZoneStringa varchar(20) "
                Variabili.SQ_CMD_CONF.ExecuteNonQuery()

                Variabili.SQ_CMD_CONF.CommandText = "UPDATE CONF SET "
                ' The value is an IANA-style "Region/City" identifier, not a Windows time-zone
                ' name.
                Variabili.SQ_CMD_CONF.CommandText &= "TimeZoneStringa = 'Europe/Rome' "
                Variabili.SQ_CMD_CONF.CommandText &= "WHERE Id = 1;"
                Variabili.SQ_CMD_CONF.ExecuteNonQuery()

            Catch ex2 As Exception
                Debug.Print("TimeZoneStringa - " & ex2.Message)
            Finally
                If Not IsNothing(Variabili.SQ_CON_CONF) Then
                    Variabili.SQ_CON_CONF.Close()
                End If
            End Try
        Else
            If Not IsNothing(Variabili.SQ_CON_CONF) Then
                Variabili.SQ_CON_CONF.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Creates the log database, with its SCS and VERBOSE tables and one START row in each, only
    ''' when the log file does not exist yet.
    ''' </summary>
    Public Sub CREA_FILE_MIVOBEX_LOG()
        ' The timestamp is taken once, so both seed rows get the same value. Its 19 characters fit
        ' the varchar(20) date columns.
        Dim Data_e_Ora As String = Format(System.DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss", New CultureInfo("en-US")), "")

        ' An existing file is taken as complete and is not probed, so tables added to this method
        ' later would not reach log files that already exist.
        If My.Computer.FileSystem.FileExists(Variabili.FileDbMivobex_LOG_conPath) = True Then
            Exit Sub
        End If

        Variabili.File_DB_LOG = String.Empty
        Variabili.File_DB_LOG &= "Data Source="
        Variabili.File_DB_LOG &= Variabili.FileDbMivobex_LOG_conPath
        Variabili.File_DB_LOG &= ";Version=3;"

        ' New=True tells the provider to create the database file, unlike the New=False used for
        ' the configuration database.
        Variabili.SQ_CON_LOG = New SQLiteConnection(Variabili.File_DB_LOG & "New=True;")

        ' There is no Catch here. The Finally closes the connection, and any exception then
        ' reaches the caller, which may leave a partly built file that the existence check above
        ' will treat as finished on the next call.
        Try
            Variabili.SQ_CON_LOG.Open()
            Variabili.SQ_CMD_LOG = Variabili.SQ_CON_LOG.CreateCommand

            'CREO tabella SCS
            Variabili.SQ_CMD_LOG.CommandText = "CREATE TABLE IF NOT EXISTS SCS (Id Integer primary key, "
            Variabili.SQ_CMD_LOG.CommandText &= "Scs_DataOra varchar(20), "
            Variabili.SQ_CMD_LOG.CommandText &= "Scs_Sezione varchar(60), "
            Variabili.SQ_CMD_LOG.CommandText &= "Scs_TipoMessaggio varchar(5), "
            ' Column widths are declared as varchar(n); callers that insert log text should keep
            ' to these sizes, such as 250 characters for the message.
            Variabili.SQ_CMD_LOG.CommandText &= "Scs_Messaggio varchar(250), "
            Variabili.SQ_CMD_LOG.CommandText &= "Scs_AltreInfo varchar(150)"
            Variabili.SQ_CMD_LOG.CommandText &= ");"
            Variabili.SQ_CMD_LOG.ExecuteNonQuery()

            'INSERISCE primo valore
            Variabili.SQ_CMD_LOG.CommandText = ""
            Variabili.SQ_CMD_LOG.CommandText &= "INSERT INTO SCS "
            Variabili.SQ_CMD_LOG.CommandText &= "(Scs_DataOra, "
            Variabili.SQ_CMD_LOG.CommandText &= "Scs_Sezione, "
            Variabili.SQ_CMD_LOG.CommandText &= "Scs_TipoMessaggio, "
            Variabili.SQ_CMD_LOG.CommandText &= "Scs_Messaggio, "
            Variabili.SQ_CMD_LOG.CommandText &= "Scs_AltreInfo)"
            Variabili.SQ_CMD_LOG.CommandText &= " VALUES "
            ' The timestamp is concatenated straight into the SQL. Its fixed layout of digits,
            ' dashes, colons and one space contains no quotes, so the literal stays well formed.
            ' The four "START" values mark the first row.
            Variabili.SQ_CMD_LOG.CommandText &= "('" & Data_e_Ora & "','START','START','START','START');"
            Variabili.SQ_CMD_LOG.ExecuteNonQuery()

            'CREO tabella VERBOSE
            Variabili.SQ_CMD_LOG.CommandText = "CREATE TABLE IF NOT EXISTS VERBOSE (Id Integer primary key, "
            Variabili.SQ_CMD_LOG.CommandText &= "Verbose_DataOra varchar(20), "
            Variabili.SQ_CMD_LOG.CommandText &= "Verbose_Testo varchar(200) "
            Variabili.SQ_CMD_LOG.CommandText &= ");"
            Variabili.SQ_CMD_LOG.ExecuteNonQuery()

            'INSERISCE primo valore
            Variabili.SQ_CMD_LOG.CommandText = ""
            Variabili.SQ_CMD_LOG.CommandText &= "INSERT INTO VERBOSE "
            Variabili.SQ_CMD_LOG.CommandText &= "(Verbose_DataOra, "
            Variabili.SQ_CMD_LOG.CommandText &= "Verbose_Testo)"
            Variabili.SQ_CMD_LOG.CommandText &= " VALUES "
            ' The VERBOSE table gets its own START row with the same timestamp as the SCS seed.
            Variabili.SQ_CMD_LOG.CommandText &= "('" & Data_e_Ora & "','START Testo per Verbose');"
            Variabili.SQ_CMD_LOG.ExecuteNonQuery()

        Finally
            ' The log connection is always closed here, so callers must open their own connection
            ' before writing log rows.
            If Not IsNothing(Variabili.SQ_CON_LOG) Then
                Variabili.SQ_CON_LOG.Close()
            End If
        End Try
    End Sub

End Module
'------------------------------------------------------------------------------------------------
'------------------------------------------------------------------------------------------------
