' Adds missing columns to an existing SQLite configuration database, with one routine per group of
' columns in the CONF, VIATOR and SONOFF tables. Each routine writes the connection string into
' the shared File_DB_CONF, opens the shared SQ_CON_CONF and probes one column of its group with a
' SELECT. If the probe succeeds, the routine closes the connection and returns. If the probe
' throws, it runs ALTER TABLE ADD COLUMN for each column, seeds values in the row whose Id is 1,
' and closes the connection in Finally. All routines reassign the same module-level connection,
' command and string, so they must run one after another.
Imports System.Globalization
Imports System.IO
Imports System.Math
Imports System.Reflection
Imports System.Drawing.Drawing2D
Imports System.Management
Imports System.Data.SqlClient
Imports System.Threading.Thread
Imports Finisar.SQLite
Imports System.IO.Ports
Imports System.Reflection.Emit
Imports System.Net.Sockets

Partial Module ControlloFile

    ''' <summary>
    ''' Adds four Integer columns to CONF. The probe checks only FormTopProCon, so that column
    ''' stands for the whole group of four.
    ''' </summary>
    Sub AGGIUNGI_CAMPI_IN_APPEND_POSIZIONE_FORM_PROCON_GRADIN()

        ' Becomes True only when the probe throws. It is the single switch between the early
        ' return and the column-creation path.
        Dim err As Boolean = False
        ' Stores the current time in AdessoPerDbase as 24-hour text in year-month-day order;
        ' 2:05:09 PM becomes 14:05:09. The en-US culture keeps the separators fixed whatever the
        ' machine's locale.
        AdessoPerDbase = Format$(Date.Now.ToString("yyyy-MM-dd HH:mm:ss", New CultureInfo("en-US")), "")

        ' Makes sure the database folder exists before any connection is attempted.
        If My.Computer.FileSystem.DirectoryExists(FolderDb) = False Then
            My.Computer.FileSystem.CreateDirectory(FolderDb)
        End If

        ' Produces "Data Source=<path>;Version=3;" in File_DB_CONF. That shared string is
        ' overwritten on every call.
        File_DB_CONF = String.Empty
        File_DB_CONF = File_DB_CONF & "Data Source="
        File_DB_CONF = File_DB_CONF & FileDbMivobex_CONF_ConPath
        File_DB_CONF = File_DB_CONF & ";Version=3;"

        ' New=False is added only for this connection, so the provider opens the existing file
        ' instead of creating a new database.
        SQ_CON_CONF = New SQLiteConnection(File_DB_CONF & "New=False;")

        Try
            SQ_CON_CONF.Open()
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand
            SQ_CMD_CONF.CommandText = "SELECT FormTopProCon FROM CONF ;"
            ' Running the SELECT with ExecuteNonQuery reads no rows. The statement only has to
            ' compile, and it throws when the column or the table is missing.
            SQ_CMD_CONF.ExecuteNonQuery()
        Catch ex As Exception
            ' Any exception sets err, including a failure in Open, not only a missing column.
            Debug.Print("i campi Form per ProCon e GraDin non esistono - li creo - " & ex.Message)
            err = True
        End Try

        ' The probe passed, so the columns are already present. The connection is closed here
        ' because the Finally below is never reached on this path.
        If err = False Then
            If IsNothing(SQ_CON_CONF) = False Then
                SQ_CON_CONF.Close()
            End If
            Exit Sub
        End If

        Try

            ' Reuses the command created during the probe, so this block depends on the probe
            ' having opened the connection and assigned SQ_CMD_CONF. Each ALTER adds one column,
            ' since SQLite accepts only one column per ADD COLUMN.
            SQ_CMD_CONF.CommandText = "ALTER TABLE CONF ADD COLUMN "
            SQ_CMD_CONF.CommandText += "FormTopProCon Integer"
            SQ_CMD_CONF.ExecuteNonQuery()

            SQ_CMD_CONF.CommandText = "ALTER TABLE CONF ADD COLUMN "
            SQ_CMD_CONF.CommandText += "FormLeftProCon Integer"
            SQ_CMD_CONF.ExecuteNonQuery()

            SQ_CMD_CONF.CommandText = "ALTER TABLE CONF ADD COLUMN "
            SQ_CMD_CONF.CommandText += "FormTopGraDin Integer"
            SQ_CMD_CONF.ExecuteNonQuery()

            SQ_CMD_CONF.CommandText = "ALTER TABLE CONF ADD COLUMN "
            SQ_CMD_CONF.CommandText += "FormLeftGraDin Integer"
            SQ_CMD_CONF.ExecuteNonQuery()

            ' SQLite fills new columns with NULL in existing rows. Only the row with Id 1 is set
            ' to 0 here, and any other rows keep NULL.
            SQ_CMD_CONF.CommandText = "UPDATE CONF Set "
            SQ_CMD_CONF.CommandText += "FormTopProCon = 0, FormLeftProCon = 0, "
            SQ_CMD_CONF.CommandText += "FormTopGraDin = 0, FormLeftGraDin = 0 "
            SQ_CMD_CONF.CommandText += "WHERE Id = 1;"
            SQ_CMD_CONF.ExecuteNonQuery()

        Catch ex As Exception
            ' The statements run one at a time with no transaction. If one fails, the columns
            ' already added stay in place, and a later call sees the probe column and returns
            ' early.
            Debug.Print("PosizioneFormProConGraDin - " + ex.Message)
        Finally
            ' Closes the connection whether the ALTER and UPDATE steps succeed or throw.
            If IsNothing(SQ_CON_CONF) = False Then
                SQ_CON_CONF.Close()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Same probe-then-alter sequence as the ProCon/GraDin routine, here for two Integer position
    ''' columns in CONF, with FormTopBMV as the probe.
    ''' </summary>
    Sub AGGIUNGI_CAMPI_IN_APPEND_POSIZIONE_FORM_BMV()

        Dim err As Boolean = False
        AdessoPerDbase = Format$(Date.Now.ToString("yyyy-MM-dd HH:mm:ss", New CultureInfo("en-US")), "")

        If My.Computer.FileSystem.DirectoryExists(FolderDb) = False Then
            My.Computer.FileSystem.CreateDirectory(FolderDb)
        End If

        File_DB_CONF = String.Empty
        File_DB_CONF = File_DB_CONF & "Data Source="
        File_DB_CONF = File_DB_CONF & FileDbMivobex_CONF_ConPath
        File_DB_CONF = File_DB_CONF & ";Version=3;"

        SQ_CON_CONF = New SQLiteConnection(File_DB_CONF & "New=False;")

        Try
            SQ_CON_CONF.Open()
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand
            ' If this SELECT throws, the routine takes the creation path; if it succeeds, it
            ' returns early.
            SQ_CMD_CONF.CommandText = "SELECT FormTopBMV FROM CONF ;"
            SQ_CMD_CONF.ExecuteNonQuery()
        Catch ex As Exception
            Debug.Print("i campi Form per BMV esistono - li creo - " & ex.Message)
            err = True
        End Try

        ' The columns exist, so the routine closes the connection and leaves without touching the
        ' schema.
        If err = False Then
            If IsNothing(SQ_CON_CONF) = False Then
                SQ_CON_CONF.Close()
            End If
            Exit Sub
        End If

        Try

            ' Both ALTERs and the UPDATE share the command object obtained by the probe.
            SQ_CMD_CONF.CommandText = "ALTER TABLE CONF ADD COLUMN "
            SQ_CMD_CONF.CommandText += "FormTopBMV Integer"
            SQ_CMD_CONF.ExecuteNonQuery()

            SQ_CMD_CONF.CommandText = "ALTER TABLE CONF ADD COLUMN "
            SQ_CMD_CONF.CommandText += "FormLeftBMV Integer"
            SQ_CMD_CONF.ExecuteNonQuery()

            ' Seeds both new columns with 0, but only in the row whose Id is 1.
            SQ_CMD_CONF.CommandText = "UPDATE CONF Set "
            SQ_CMD_CONF.CommandText += "FormTopBMV = 0, FormLeftBMV = 0 "
            SQ_CMD_CONF.CommandText += "WHERE Id = 1;"
            SQ_CMD_CONF.ExecuteNonQuery()

        Catch ex As Exception
            Debug.Print("PosizioneFormBMV - " + ex.Message)
        Finally
            ' Releases the shared connection after the creation attempt, including after a failed
            ' statement.
            If IsNothing(SQ_CON_CONF) = False Then
                SQ_CON_CONF.Close()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Same pattern for two CONF columns, with FormTopPYLONTECH as the probe column.
    ''' </summary>
    Sub AGGIUNGI_CAMPI_IN_APPEND_POSIZIONE_FORM_PYLONTECH()

        Dim err As Boolean = False
        AdessoPerDbase = Format$(Date.Now.ToString("yyyy-MM-dd HH:mm:ss", New CultureInfo("en-US")), "")

        If My.Computer.FileSystem.DirectoryExists(FolderDb) = False Then
            My.Computer.FileSystem.CreateDirectory(FolderDb)
        End If

        File_DB_CONF = String.Empty
        File_DB_CONF = File_DB_CONF & "Data Source="
        File_DB_CONF = File_DB_CONF & FileDbMivobex_CONF_ConPath
        File_DB_CONF = File_DB_CONF & ";Version=3;"

        SQ_CON_CONF = New SQLiteConnection(File_DB_CONF & "New=False;")

        Try
            SQ_CON_CONF.Open()
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand
            ' An exception here is the only signal that the two columns still have to be created.
            SQ_CMD_CONF.CommandText = "SELECT FormTopPYLONTECH FROM CONF ;"
            SQ_CMD_CONF.ExecuteNonQuery()
        Catch ex As Exception
            Debug.Print("i campi Form per PYLONTECH esistono - li creo - " & ex.Message)
            err = True
        End Try

        ' The probe succeeded, so the routine closes the connection and exits without altering the
        ' table.
        If err = False Then
            If IsNothing(SQ_CON_CONF) = False Then
                SQ_CON_CONF.Close()
            End If
            Exit Sub
        End If

        Try

            ' The ALTERs run in order. If the second fails, FormTopPYLONTECH stays added, and the
            ' next probe will find it.
            SQ_CMD_CONF.CommandText = "ALTER TABLE CONF ADD COLUMN "
            SQ_CMD_CONF.CommandText += "FormTopPYLONTECH Integer"
            SQ_CMD_CONF.ExecuteNonQuery()

            SQ_CMD_CONF.CommandText = "ALTER TABLE CONF ADD COLUMN "
            SQ_CMD_CONF.CommandText += "FormLeftPYLONTECH Integer"
            SQ_CMD_CONF.ExecuteNonQuery()

            ' Sets the Id 1 row to 0 for both columns, and other rows stay NULL.
            SQ_CMD_CONF.CommandText = "UPDATE CONF Set "
            SQ_CMD_CONF.CommandText += "FormTopPYLONTECH = 0, FormLeftPYLONTECH = 0 "
            SQ_CMD_CONF.CommandText += "WHERE Id = 1;"
            SQ_CMD_CONF.ExecuteNonQuery()

        Catch ex As Exception
            Debug.Print("PosizioneFormPYLONTECH - " + ex.Message)
        Finally
            ' The connection is closed here on the creation path, after success or after an
            ' exception.
            If IsNothing(SQ_CON_CONF) = False Then
                SQ_CON_CONF.Close()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Adds seven Integer columns to the VIATOR table. That table lives in the same CONF database
    ''' file, so the same connection string and shared objects are used.
    ''' </summary>
    Sub AGGIUNGI_CAMPI_IN_APPEND_VIATOR_DISPLAY()

        Dim err As Boolean = False
        AdessoPerDbase = Format$(Date.Now.ToString("yyyy-MM-dd HH:mm:ss", New CultureInfo("en-US")), "")

        If My.Computer.FileSystem.DirectoryExists(FolderDb) = False Then
            My.Computer.FileSystem.CreateDirectory(FolderDb)
        End If

        File_DB_CONF = String.Empty
        File_DB_CONF = File_DB_CONF & "Data Source="
        File_DB_CONF = File_DB_CONF & FileDbMivobex_CONF_ConPath
        File_DB_CONF = File_DB_CONF & ";Version=3;"

        SQ_CON_CONF = New SQLiteConnection(File_DB_CONF & "New=False;")

        Try
            SQ_CON_CONF.Open()
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand
            ' Only ViatorDisplayLed is probed. If it exists, the other six columns are assumed to
            ' exist as well.
            SQ_CMD_CONF.CommandText = "SELECT ViatorDisplayLed FROM VIATOR ;"
            SQ_CMD_CONF.ExecuteNonQuery()
        Catch ex As Exception
            Debug.Print("i campi per VIATOR DISPLAY non esistono - li creo - " & ex.Message)
            err = True
        End Try

        ' The probe column is present, so the routine closes the connection and returns without
        ' running any ALTER.
        If err = False Then
            If IsNothing(SQ_CON_CONF) = False Then
                SQ_CON_CONF.Close()
            End If
            Exit Sub
        End If

        Try

            ' The seven ALTERs must all succeed before the UPDATE runs. A failure at any step
            ' skips the remaining columns and the seeding.
            SQ_CMD_CONF.CommandText = "ALTER TABLE VIATOR ADD COLUMN "
            SQ_CMD_CONF.CommandText += "ViatorDisplayLed Integer"
            SQ_CMD_CONF.ExecuteNonQuery()

            SQ_CMD_CONF.CommandText = "ALTER TABLE VIATOR ADD COLUMN "
            SQ_CMD_CONF.CommandText += "ViatorDisplayOin Integer"
            SQ_CMD_CONF.ExecuteNonQuery()

            SQ_CMD_CONF.CommandText = "ALTER TABLE VIATOR ADD COLUMN "
            SQ_CMD_CONF.CommandText += "ViatorDisplayOfi Integer"
            SQ_CMD_CONF.ExecuteNonQuery()

            SQ_CMD_CONF.CommandText = "ALTER TABLE VIATOR ADD COLUMN "
            SQ_CMD_CONF.CommandText += "ViatorDisplayLum Integer"
            SQ_CMD_CONF.ExecuteNonQuery()

            SQ_CMD_CONF.CommandText = "ALTER TABLE VIATOR ADD COLUMN "
            SQ_CMD_CONF.CommandText += "ViatorDisplayRot Integer"
            SQ_CMD_CONF.ExecuteNonQuery()

            SQ_CMD_CONF.CommandText = "ALTER TABLE VIATOR ADD COLUMN "
            SQ_CMD_CONF.CommandText += "ViatorDisplayBuz Integer"
            SQ_CMD_CONF.ExecuteNonQuery()

            SQ_CMD_CONF.CommandText = "ALTER TABLE VIATOR ADD COLUMN "
            SQ_CMD_CONF.CommandText += "ViatorDisplayFloatLed Integer"
            SQ_CMD_CONF.ExecuteNonQuery()

            ' Seeds the Id 1 row with fixed starting values: 1 for Led, Lum, Buz and FloatLed, 0
            ' for Oin and Rot, and 23 for Ofi.
            SQ_CMD_CONF.CommandText = "UPDATE VIATOR Set "
            SQ_CMD_CONF.CommandText += "ViatorDisplayLed = 1, ViatorDisplayOin = 0, "
            SQ_CMD_CONF.CommandText += "ViatorDisplayOfi = 23, ViatorDisplayLum = 1, "
            SQ_CMD_CONF.CommandText += "ViatorDisplayRot = 0, ViatorDisplayBuz = 1, ViatorDisplayFloatLed = 1 "
            SQ_CMD_CONF.CommandText += "WHERE Id = 1;"
            SQ_CMD_CONF.ExecuteNonQuery()

        Catch ex As Exception
            Debug.Print("AGGIUNGI_CAMPI_IN_APPEND_VIATOR_DISPLAY - " + ex.Message)
        Finally
            ' Closes the shared connection whatever the outcome of the ALTERs and the UPDATE.
            If IsNothing(SQ_CON_CONF) = False Then
                SQ_CON_CONF.Close()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Adds a single column to VIATOR, separately from the seven-column group. Databases that
    ''' already have that group still receive ViatorDisplayLed220.
    ''' </summary>
    Sub AGGIUNGI_CAMPO_IN_APPEND_LED220_VIATOR_DISPLAY()

        Dim err As Boolean = False
        AdessoPerDbase = Format$(Date.Now.ToString("yyyy-MM-dd HH:mm:ss", New CultureInfo("en-US")), "")

        If My.Computer.FileSystem.DirectoryExists(FolderDb) = False Then
            My.Computer.FileSystem.CreateDirectory(FolderDb)
        End If

        File_DB_CONF = String.Empty
        File_DB_CONF = File_DB_CONF & "Data Source="
        File_DB_CONF = File_DB_CONF & FileDbMivobex_CONF_ConPath
        File_DB_CONF = File_DB_CONF & ";Version=3;"

        SQ_CON_CONF = New SQLiteConnection(File_DB_CONF & "New=False;")

        Try
            SQ_CON_CONF.Open()
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand
            ' The column being added is also the column probed, so the check is exact for this
            ' single-column case.
            SQ_CMD_CONF.CommandText = "SELECT ViatorDisplayLed220 FROM VIATOR ;"
            SQ_CMD_CONF.ExecuteNonQuery()
        Catch ex As Exception
            Debug.Print("il campo ViatorDisplayLed220 per VIATOR DISPLAY non esiste - lo creo - " & ex.Message)
            err = True
        End Try

        ' The column is already there, so nothing is created and the connection is closed before
        ' returning.
        If err = False Then
            If IsNothing(SQ_CON_CONF) = False Then
                SQ_CON_CONF.Close()
            End If
            Exit Sub
        End If

        Try

            ' Runs on the command left by the probe, which requires the probe to have opened the
            ' connection.
            SQ_CMD_CONF.CommandText = "ALTER TABLE VIATOR ADD COLUMN "
            SQ_CMD_CONF.CommandText += "ViatorDisplayLed220 Integer"
            SQ_CMD_CONF.ExecuteNonQuery()

            ' Starts the Id 1 row at 1, while other rows keep NULL.
            SQ_CMD_CONF.CommandText = "UPDATE VIATOR Set "
            SQ_CMD_CONF.CommandText += "ViatorDisplayLed220 = 1 "
            SQ_CMD_CONF.CommandText += "WHERE Id = 1;"
            SQ_CMD_CONF.ExecuteNonQuery()

        Catch ex As Exception
            Debug.Print("AGGIUNGI_CAMPO_IN_APPEND_LED220_VIATOR_DISPLAY - " + ex.Message)
        Finally
            ' Frees the connection after the creation attempt, whether or not it succeeded.
            If IsNothing(SQ_CON_CONF) = False Then
                SQ_CON_CONF.Close()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Adds three Integer columns to the SONOFF table of the same database, with
    ''' SONOFF_TempTemprumON as the probe.
    ''' </summary>
    Sub AGGIUNGI_CAMPI_IN_APPEND_TEMPERATURA_TEMPRUM_PER_SONOFF()

        Dim err As Boolean = False
        AdessoPerDbase = Format$(Date.Now.ToString("yyyy-MM-dd HH:mm:ss", New CultureInfo("en-US")), "")

        If My.Computer.FileSystem.DirectoryExists(FolderDb) = False Then
            My.Computer.FileSystem.CreateDirectory(FolderDb)
        End If

        File_DB_CONF = String.Empty
        File_DB_CONF = File_DB_CONF & "Data Source="
        File_DB_CONF = File_DB_CONF & FileDbMivobex_CONF_ConPath
        File_DB_CONF = File_DB_CONF & ";Version=3;"

        SQ_CON_CONF = New SQLiteConnection(File_DB_CONF & "New=False;")

        Try
            SQ_CON_CONF.Open()
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand
            ' A failing SELECT here sends the routine to the ALTER block below.
            SQ_CMD_CONF.CommandText = "SELECT SONOFF_TempTemprumON FROM SONOFF ;"
            SQ_CMD_CONF.ExecuteNonQuery()
        Catch ex As Exception
            Debug.Print("i campi TEMPERATURA TEMPRUM per SONOFF non esistono - li creo - " & ex.Message)
            err = True
        End Try

        ' The probe column exists, so the three columns are treated as present and the connection
        ' is closed before returning.
        If err = False Then
            If IsNothing(SQ_CON_CONF) = False Then
                SQ_CON_CONF.Close()
            End If
            Exit Sub
        End If

        Try

            ' The three ALTERs run in this fixed order. A failure part-way leaves the earlier
            ' columns added and skips the seeding.
            SQ_CMD_CONF.CommandText = "ALTER TABLE SONOFF ADD COLUMN "
            SQ_CMD_CONF.CommandText += "SONOFF_TempTemprumON Integer"
            SQ_CMD_CONF.ExecuteNonQuery()

            SQ_CMD_CONF.CommandText = "ALTER TABLE SONOFF ADD COLUMN "
            SQ_CMD_CONF.CommandText += "SONOFF_TempTemprumOFF Integer"
            SQ_CMD_CONF.ExecuteNonQuery()

            SQ_CMD_CONF.CommandText = "ALTER TABLE SONOFF ADD COLUMN "
            SQ_CMD_CONF.CommandText += "SONOFF_Temperatura_Temprum_Isteresi Integer"
            SQ_CMD_CONF.ExecuteNonQuery()

            ' Writes the starting values 25, 20 and 40 into the three new columns of the Id 1 row
            ' only.
            SQ_CMD_CONF.CommandText = "UPDATE SONOFF Set "
            SQ_CMD_CONF.CommandText += "SONOFF_TempTemprumON = 25, "
            SQ_CMD_CONF.CommandText += "SONOFF_TempTemprumOFF = 20, "
            SQ_CMD_CONF.CommandText += "SONOFF_Temperatura_Temprum_Isteresi = 40 "
            SQ_CMD_CONF.CommandText += "WHERE Id = 1;"
            SQ_CMD_CONF.ExecuteNonQuery()

        Catch ex As Exception
            Debug.Print("AGGIUNGI_CAMPI_IN_APPEND_TEMPERATURA_TEMPRUM - " + ex.Message)
        Finally
            ' Closes the connection after the creation path in every case.
            If IsNothing(SQ_CON_CONF) = False Then
                SQ_CON_CONF.Close()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Adds one column to SONOFF and seeds it. The probe and the ALTER name the same column.
    ''' </summary>
    Sub AGGIUNGI_CAMPI_IN_APPEND_SONOFF_ON_SU_ASSORBIMENTO()

        Dim err As Boolean = False
        AdessoPerDbase = Format$(Date.Now.ToString("yyyy-MM-dd HH:mm:ss", New CultureInfo("en-US")), "")

        If My.Computer.FileSystem.DirectoryExists(FolderDb) = False Then
            My.Computer.FileSystem.CreateDirectory(FolderDb)
        End If

        File_DB_CONF = String.Empty
        File_DB_CONF = File_DB_CONF & "Data Source="
        File_DB_CONF = File_DB_CONF & FileDbMivobex_CONF_ConPath
        File_DB_CONF = File_DB_CONF & ";Version=3;"

        SQ_CON_CONF = New SQLiteConnection(File_DB_CONF & "New=False;")

        Try
            SQ_CON_CONF.Open()
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand
            ' Any exception from this probe, including one from Open, leads to the creation
            ' attempt.
            SQ_CMD_CONF.CommandText = "SELECT SONOFF_Su_Assorbimento FROM SONOFF ;"
            SQ_CMD_CONF.ExecuteNonQuery()
        Catch ex As Exception
            Debug.Print("il campo SONOFF_Su_Assorbimento non esiste - lo creo - " & ex.Message)
            err = True
        End Try

        ' The column exists, so the routine closes and exits without changing the schema.
        If err = False Then
            If IsNothing(SQ_CON_CONF) = False Then
                SQ_CON_CONF.Close()
            End If
            Exit Sub
        End If

        Try

            ' The column is declared with no type name, which SQLite accepts. It then stores each
            ' value with whatever type is written into it.
            SQ_CMD_CONF.CommandText = "ALTER TABLE SONOFF ADD COLUMN "
            SQ_CMD_CONF.CommandText += "SONOFF_Su_Assorbimento"
            SQ_CMD_CONF.ExecuteNonQuery()

            ' Seeds 1000 in the row with Id 1, while other existing rows keep NULL.
            SQ_CMD_CONF.CommandText = "UPDATE SONOFF Set "
            SQ_CMD_CONF.CommandText += "SONOFF_Su_Assorbimento = 1000 "
            SQ_CMD_CONF.CommandText += "WHERE Id = 1;"
            SQ_CMD_CONF.ExecuteNonQuery()

        Catch ex As Exception
            Debug.Print("AGGIUNGI_CAMPI_IN_APPEND_SONOFF_ON_SU_ASSORBIMENTO - " + ex.Message)
        Finally
            ' Releases the shared connection at the end of the creation path, after success or
            ' failure.
            If IsNothing(SQ_CON_CONF) = False Then
                SQ_CON_CONF.Close()
            End If
        End Try

    End Sub

End Module
