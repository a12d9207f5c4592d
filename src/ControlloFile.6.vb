' Upgrades an SQLite configuration database in place: two methods add one integer column each to
' the SONOFF table, and a third creates and seeds the EGO table. Each method works the same way.
' It builds a connection string from FileDbMivobex_CONF_ConPath, opens it, and runs a probe SELECT
' whose failure is the signal that the schema change is needed. The connection and command live in
' the shared module fields SQ_CON_CONF and SQ_CMD_CONF, which every call overwrites, so these
' methods must run one at a time. A nested class declares two kernel32 console functions.
Imports System.IO
Partial Module ControlloFile
    ''' <summary>
    ''' Adds SONOFF_SOC_ON only when the probe fails, then closes the connection on every path,
    ''' whether the column was added or was already there.
    ''' </summary>
    Public Sub AGGIUNGI_CAMPI_IN_APPEND_SONOFF_SOC_ON()
        Dim Errore As Boolean = False
        ' The fixed en-US culture keeps the date and time separators the same whatever the machine
        ' locale is.
        AdessoPerDbase = Format(DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss", New Globalization.CultureInfo("en-US")), "")
        If (My.Computer.FileSystem.DirectoryExists(FolderDb) = False) Then
            My.Computer.FileSystem.CreateDirectory(FolderDb)
        End If
        File_DB_CONF = String.Empty
        File_DB_CONF &= "Data Source="
        File_DB_CONF &= FileDbMivobex_CONF_ConPath
        File_DB_CONF &= ";Version=3;"
        ' New=False asks the Finisar driver to open the existing database file rather than create
        ' a fresh one.
        SQ_CON_CONF = New Finisar.SQLite.SQLiteConnection(File_DB_CONF & "New=False;")
        Try
            SQ_CON_CONF.Open()
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand
            SQ_CMD_CONF.CommandText = "SELECT SONOFF_SOC_ON FROM SONOFF ;"
            ' The SELECT is run as a non-query only as a probe: SQLite cannot prepare it when the
            ' column is missing, so the exception is what reports absence, and success means
            ' nothing more is done.
            SQ_CMD_CONF.ExecuteNonQuery()
        Catch ex As Exception
            Debug.Print("il campo SONOFF_SOC_ON non esiste - lo creo - " & ex.Message)
            Errore = True
        End Try
        If Errore Then
            Try
                ' ADD COLUMN leaves every existing row NULL in the new column. The UPDATE then
                ' sets a value only in the row with Id 1, and it changes nothing, without error,
                ' if that row does not exist.
                SQ_CMD_CONF.CommandText = "ALTER TABLE SONOFF ADD COLUMN "
                SQ_CMD_CONF.CommandText &= "SONOFF_SOC_ON integer"
                SQ_CMD_CONF.ExecuteNonQuery()
                SQ_CMD_CONF.CommandText = "UPDATE SONOFF Set "
                SQ_CMD_CONF.CommandText &= "SONOFF_SOC_ON = 990 "
                SQ_CMD_CONF.CommandText &= "WHERE Id = 1;"
                SQ_CMD_CONF.ExecuteNonQuery()
            Catch ex As Exception
                Debug.Print("AGGIUNGI_CAMPI_IN_APPEND_SONOFF_SOC_ON - " & ex.Message)
            Finally
                If IsNothing(SQ_CON_CONF) = False Then SQ_CON_CONF.Close()
            End Try
        Else
            If IsNothing(SQ_CON_CONF) = False Then SQ_CON_CONF.Close()
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the SOC_ON method, but for SONOFF_SOC_OFF, seeding 989 into row Id 1.
    ''' </summary>
    Public Sub AGGIUNGI_CAMPI_IN_APPEND_SONOFF_SOC_OFF()
        Dim Errore As Boolean = False
        AdessoPerDbase = Format(DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss", New Globalization.CultureInfo("en-US")), "")
        If (My.Computer.FileSystem.DirectoryExists(FolderDb) = False) Then
            My.Computer.FileSystem.CreateDirectory(FolderDb)
        End If
        File_DB_CONF = String.Empty
        File_DB_CONF &= "Data Source="
        File_DB_CONF &= FileDbMivobex_CONF_ConPath
        File_DB_CONF &= ";Version=3;"
        SQ_CON_CONF = New Finisar.SQLite.SQLiteConnection(File_DB_CONF & "New=False;")
        Try
            SQ_CON_CONF.Open()
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand
            SQ_CMD_CONF.CommandText = "SELECT SONOFF_SOC_OFF FROM SONOFF ;"
            SQ_CMD_CONF.ExecuteNonQuery()
        Catch ex As Exception
            Debug.Print("il campo SONOFF_SOC_OFF non esiste - lo creo - " & ex.Message)
            Errore = True
        End Try
        If Errore Then
            Try
                SQ_CMD_CONF.CommandText = "ALTER TABLE SONOFF ADD COLUMN "
                SQ_CMD_CONF.CommandText &= "SONOFF_SOC_OFF integer"
                SQ_CMD_CONF.ExecuteNonQuery()
                SQ_CMD_CONF.CommandText = "UPDATE SONOFF Set "
                SQ_CMD_CONF.CommandText &= "SONOFF_SOC_OFF = 989 "
                SQ_CMD_CONF.CommandText &= "WHERE Id = 1;"
                SQ_CMD_CONF.ExecuteNonQuery()
            Catch ex As Exception
                Debug.Print("AGGIUNGI_CAMPI_IN_APPEND_SONOFF_SOC_OFF - " & ex.Message)
            Finally
                If IsNothing(SQ_CON_CONF) = False Then SQ_CON_CONF.Close()
            End Try
        Else
            If IsNothing(SQ_CON_CONF) = False Then SQ_CON_CONF.Close()
        End If
    End Sub

    ''' <summary>
    ''' Creates EGO with 24 default relay rows when the probe SELECT on it fails, and closes the
    ''' connection on every path.
    ''' </summary>
    Public Sub AGGIUNGI_TABELLA_EGO()
        Dim Errore As Boolean = False
        AdessoPerDbase = Format(DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss", New Globalization.CultureInfo("en-US")), "")
        If (My.Computer.FileSystem.DirectoryExists(FolderDb) = False) Then
            My.Computer.FileSystem.CreateDirectory(FolderDb)
        End If
        File_DB_CONF = String.Empty
        File_DB_CONF &= "Data Source="
        File_DB_CONF &= FileDbMivobex_CONF_ConPath
        File_DB_CONF &= ";Version=3;"
        SQ_CON_CONF = New Finisar.SQLite.SQLiteConnection(File_DB_CONF & "New=False;")
        Try
            SQ_CON_CONF.Open()
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand
            SQ_CMD_CONF.CommandText = "SELECT * FROM EGO ;"
            SQ_CMD_CONF.ExecuteNonQuery()
        Catch ex As Exception
            Debug.Print("la tabella EGO non esiste - la creo - " & ex.Message)
            Errore = True
        End Try
        If Errore Then
            Try
                'CREAZIONE DELLE TABELLE
                SQ_CMD_CONF.CommandText = "BEGIN TRANSACTION;"
                SQ_CMD_CONF.ExecuteNonQuery()
                ' IF NOT EXISTS keeps the CREATE from failing when the table is already present.
                SQ_CMD_CONF.CommandText = "CREATE TABLE IF NOT EXISTS EGO ("
                SQ_CMD_CONF.CommandText &= "Id integer primary key, "
                SQ_CMD_CONF.CommandText &= "EGO_NomeRele varchar(8), "
                SQ_CMD_CONF.CommandText &= "EGO_StringaSlot varchar(8), "
                SQ_CMD_CONF.CommandText &= "EGO_AbilSlot integer,"
                SQ_CMD_CONF.CommandText &= "EGO_AbilTutto integer,"
                SQ_CMD_CONF.CommandText &= "EGO_IP varchar(20), "
                SQ_CMD_CONF.CommandText &= "EGO_Porta Integer,"
                SQ_CMD_CONF.CommandText &= "EGO_Ritardo Integer"
                SQ_CMD_CONF.CommandText &= ");"
                SQ_CMD_CONF.ExecuteNonQuery()
                ' The table and all inserts share one transaction. If one fails, the Catch stops
                ' the loop and rolls back, so no partial table is left.
                For I As Integer = 1 To 24
                    ' Id is left out of the column list, so SQLite assigns it as the rowid. In the
                    ' freshly created empty table the rows get Id 1 to 24 in loop order; for
                    ' example, I = 3 stores EGO_NomeRele 'Relay 3' with Id 3.
                    SQ_CMD_CONF.CommandText = "INSERT INTO EGO "
                    SQ_CMD_CONF.CommandText &= "("
                    SQ_CMD_CONF.CommandText &= "EGO_NomeRele, "
                    SQ_CMD_CONF.CommandText &= "EGO_StringaSlot, "
                    SQ_CMD_CONF.CommandText &= "EGO_AbilSlot, "
                    SQ_CMD_CONF.CommandText &= "EGO_AbilTutto, "
                    SQ_CMD_CONF.CommandText &= "EGO_IP, "
                    SQ_CMD_CONF.CommandText &= "EGO_Porta,"
                    SQ_CMD_CONF.CommandText &= "EGO_Ritardo"
                    SQ_CMD_CONF.CommandText &= ") "
                    SQ_CMD_CONF.CommandText &= "VALUES "
                    SQ_CMD_CONF.CommandText &= "("
                    SQ_CMD_CONF.CommandText &= "'Relay " & I.ToString & "',"
                    ' Each row starts with eight '0' characters in the slot string, both flags at
                    ' 0, the same IP, port 80 and delay 0.
                    SQ_CMD_CONF.CommandText &= "'00000000',"
                    SQ_CMD_CONF.CommandText &= "0,"
                    SQ_CMD_CONF.CommandText &= "0,"
                    SQ_CMD_CONF.CommandText &= "'192.168.1.160',"
                    SQ_CMD_CONF.CommandText &= "80,"
                    SQ_CMD_CONF.CommandText &= "0"
                    SQ_CMD_CONF.CommandText &= ");"
                    SQ_CMD_CONF.ExecuteNonQuery()
                Next
                ' The table and all 24 rows become visible together only at this COMMIT.
                SQ_CMD_CONF.CommandText = "COMMIT;"
                SQ_CMD_CONF.ExecuteNonQuery()
            Catch ex As Exception
                Debug.Print("CREAZIONE TABELLA EGO " & ex.Message)
                ' The rollback runs before Finally closes the connection, because the open
                ' transaction belongs to that connection.
                ANNULLA_TRANSAZIONE(SQ_CMD_CONF, "CREAZIONE TABELLA EGO")
            Finally
                If IsNothing(SQ_CON_CONF) = False Then SQ_CON_CONF.Close()
            End Try
        Else
            If IsNothing(SQ_CON_CONF) = False Then SQ_CON_CONF.Close()
        End If
    End Sub

    ''' <summary>
    ''' Undoes the open transaction of a table and its seed rows after a failed statement. A
    ''' failure here is only printed, after the label of the table being created.
    ''' </summary>
    Private Sub ANNULLA_TRANSAZIONE(ByVal Comando As Finisar.SQLite.SQLiteCommand, ByVal Etichetta As String)
        ' Comando must still be attached to the open connection that began the transaction, or the
        ' ROLLBACK has nothing to undo.
        Try
            Comando.CommandText = "ROLLBACK;"
            Comando.ExecuteNonQuery()
        Catch exRb As Exception
            Debug.Print(Etichetta & " " & exRb.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Holds platform-invoke declarations for the Win32 console functions in kernel32.dll.
    ''' </summary>
    Public Class Win32
        ''' <summary>
        ''' AllocConsole gives the process a new console window and returns True on success.
        ''' FreeConsole below detaches the process from its console.
        ''' </summary>
        <System.Runtime.InteropServices.DllImport("kernel32.dll", EntryPoint:="AllocConsole")>
        Public Shared Function AllocConsole() As Boolean
        End Function
        <System.Runtime.InteropServices.DllImport("kernel32.dll", EntryPoint:="FreeConsole")>
        Public Shared Function FreeConsole() As Boolean
        End Function
    End Class

End Module
