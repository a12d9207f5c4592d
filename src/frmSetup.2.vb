' Loads settings from a SQLite configuration database into module-level variables and this form's
' controls, and writes edited settings back to it. The settings cover cloud and weather logins,
' the communication type, the serial ports of three battery devices, and two networked temperature
' devices. Every method reuses the shared fields SQ_CON_CONF, SQ_CMD_CONF and SQ_READ_CONF. Each
' one builds a fresh connection in that field and closes it in its Finally block, so only one
' database operation can be in flight at a time. While a loader fills controls, it sets
' Provenienza so that a change handler can tell a load apart from a user edit. SERIALI_DISPONIBILI
' then compares the port names the loaders placed in the text boxes against the ports present on
' the machine.
Imports System.IO.Ports
Imports System.Net.Sockets

Imports System.Management

Imports System.Runtime.InteropServices
Imports Finisar.SQLite

Partial Public Class frmSetup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the cloud flag and password into row Id 1. Any row other than Id 1 is never touched.
    ''' </summary>
    Public Sub REGISTRA_CONFIGURAZIONE_CLOUD_LOGIN()
        ' File_DB_CONF is passed as the connection string, and the new connection replaces
        ' whatever object the shared field held before.
        SQ_CON_CONF = New SQLiteConnection(File_DB_CONF)
        SQ_CON_CONF.Open()
        SQ_CMD_CONF = New SQLiteCommand("SELECT * FROM CLOUD_LOGIN WHERE Id = 1", SQ_CON_CONF)
        SQ_READ_CONF = SQ_CMD_CONF.ExecuteReader
        SQ_READ_CONF.Close()
        Try
            ' The flag is concatenated without quotes, so it must hold a numeric value for the
            ' statement to parse.
            SQ_CMD_CONF.CommandText = "UPDATE CLOUD_LOGIN SET LuciCloudAbilitato = " & LuciCloudAbilitato & ", "
            ' Each apostrophe is doubled so the value stays inside the SQL string literal; for
            ' example, ab'c is written as 'ab''c'.
            SQ_CMD_CONF.CommandText &= "LuciCloudPwd = '" & Replace(LuciCloudPwd, "'", "''") & "' "
            SQ_CMD_CONF.CommandText &= "WHERE Id = 1; "
            SQ_CMD_CONF.ExecuteNonQuery()
        Catch ex As Exception
            ' A failed update is only reported to the user; the in-memory values keep the edit
            ' even though the database does not.
            MessageBox.Show("Errore su scrittura CLOUD_LOGIN" & vbCrLf & Now & vbCrLf & ex.Message)
        Finally
            If Not IsNothing(SQ_CON_CONF) Then
                SQ_CON_CONF.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves the checkbox change and focus loss on the three text boxes, so leaving
    ''' any of those boxes saves all four weather fields at once.
    ''' </summary>
    Private Sub chkLuciWeatherAbilitato_CheckedChanged(sender As Object, e As EventArgs) Handles chkLuciWeatherAbilitato.CheckedChanged, txtLuciWeatherId.LostFocus, txtLuciWeatherLat.LostFocus, txtLuciWeatherLon.LostFocus
        ' A load sets this flag before it changes the checkbox. The first event raised during that
        ' load is swallowed here and the flag is cleared, so the value just read is not written
        ' straight back.
        If Provenienza = "LEGGI_CONFIGURAZIONE_WEATHER_LOGIN" Then
            Provenienza = ""
            Exit Sub
        End If

        ' The CheckState enum is stored as its number: Unchecked is 0, Checked is 1 and
        ' Indeterminate is 2.
        LuciWeatherAbilitato = chkLuciWeatherAbilitato.CheckState
        LuciWeatherId = txtLuciWeatherId.Text
        ' Latitude and longitude are trimmed before storing; the Id is kept exactly as typed.
        LuciWeatherLat = Trim(txtLuciWeatherLat.Text)
        LuciWeatherLon = Trim(txtLuciWeatherLon.Text)

        REGISTRA_CONFIGURAZIONE_WEATHER_LOGIN()

    End Sub

    ''' <summary>
    ''' Reads row Id 1 of WEATHER_LOGIN into the weather variables, then copies them into the
    ''' checkbox and text boxes, keeping Provenienza set for the whole load.
    ''' </summary>
    Public Sub LEGGI_CONFIGURAZIONE_WEATHER_LOGIN()
        Provenienza = "LEGGI_CONFIGURAZIONE_WEATHER_LOGIN"

        SQ_CON_CONF = New SQLiteConnection(File_DB_CONF)
        SQ_CON_CONF.Open()
        SQ_CMD_CONF = New SQLiteCommand("SELECT * FROM WEATHER_LOGIN WHERE Id = 1", SQ_CON_CONF)
        SQ_READ_CONF = SQ_CMD_CONF.ExecuteReader
        Try
            ' The result of Read is not tested. If no row has Id 1, the Item calls below throw,
            ' and the Catch reports the error with every variable left at its earlier value.
            SQ_READ_CONF.Read()
            ' Each Item value is converted on assignment. A NULL column raises an error there, and
            ' the fields after it are not read.
            LuciWeatherAbilitato = SQ_READ_CONF.Item("LuciWeatherAbilitato")
            ' The server value is only kept in its variable; no control here shows it, and the
            ' save method below does not write it back.
            LuciWeatherServer = SQ_READ_CONF.Item("LuciWeatherServer")
            LuciWeatherId = SQ_READ_CONF.Item("LuciWeatherId")
            LuciWeatherLat = SQ_READ_CONF.Item("LuciWeatherLat")
            LuciWeatherLon = SQ_READ_CONF.Item("LuciWeatherLon")
            LuciWeatherLat = Trim(LuciWeatherLat)
            LuciWeatherLon = Trim(LuciWeatherLon)
            ' The stored number is cast back to a CheckState, so a stored 2 shows the box as
            ' indeterminate.
            chkLuciWeatherAbilitato.CheckState = LuciWeatherAbilitato
            txtLuciWeatherId.Text = LuciWeatherId
            txtLuciWeatherLat.Text = LuciWeatherLat
            txtLuciWeatherLon.Text = LuciWeatherLon

        Catch ex As Exception
            MessageBox.Show("Errore su lettura WEATHER_LOGIN" & vbCrLf & Now & vbCrLf & ex.Message)
        Finally
            If Not IsNothing(SQ_READ_CONF) Then SQ_READ_CONF.Close()
            If Not IsNothing(SQ_CON_CONF) Then
                SQ_CON_CONF.Close()
            End If
        End Try

        ' This clears the flag for the case where setting the checkbox raised no event because its
        ' state did not change.
        Provenienza = ""
    End Sub

    ''' <summary>
    ''' Writes the enabled flag, Id, latitude and longitude to row Id 1. The server column is left
    ''' as it is.
    ''' </summary>
    Public Sub REGISTRA_CONFIGURAZIONE_WEATHER_LOGIN()
        SQ_CON_CONF = New SQLiteConnection(File_DB_CONF)
        SQ_CON_CONF.Open()

        SQ_CMD_CONF = New SQLiteCommand("SELECT * FROM WEATHER_LOGIN WHERE Id = 1", SQ_CON_CONF)
        SQ_READ_CONF = SQ_CMD_CONF.ExecuteReader
        SQ_READ_CONF.Close()
        Try
            SQ_CMD_CONF.CommandText = "UPDATE WEATHER_LOGIN SET "
            SQ_CMD_CONF.CommandText &= "LuciWeatherAbilitato = " & LuciWeatherAbilitato & ", "
            SQ_CMD_CONF.CommandText &= "LuciWeatherId = '" & Replace(LuciWeatherId, "'", "''") & "', "
            ' The values are trimmed again here, so a value set elsewhere without trimming is
            ' still stored trimmed.
            SQ_CMD_CONF.CommandText &= "LuciWeatherLat = '" & Replace(Trim(LuciWeatherLat), "'", "''") & "', "
            SQ_CMD_CONF.CommandText &= "LuciWeatherLon = '" & Replace(Trim(LuciWeatherLon), "'", "''") & "' "
            SQ_CMD_CONF.CommandText &= "WHERE Id = 1; "

            SQ_CMD_CONF.ExecuteNonQuery()

        Catch ex As Exception
            MessageBox.Show("Errore su scrittura WEATHER_LOGIN" & vbCrLf & Now & vbCrLf & ex.Message)
        Finally
            If Not IsNothing(SQ_CON_CONF) Then
                SQ_CON_CONF.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Reads the communication type and port name, then reflects them in the radio buttons and the
    ''' port text box.
    ''' </summary>
    Public Sub LEGGI_CONFIGURAZIONE_TIPOCOM()
        SQ_CON_CONF = New SQLiteConnection(File_DB_CONF)
        SQ_CON_CONF.Open()

        SQ_CMD_CONF = New SQLiteCommand("SELECT TipoCom, NumeroComStringa FROM CONF WHERE Id = 1", SQ_CON_CONF)
        SQ_READ_CONF = SQ_CMD_CONF.ExecuteReader

        Try

            ' With the filter Id = 1 this yields at most one row. If there is none, TipoCom and
            ' NumeroComStringa keep their previous values.
            Do While SQ_READ_CONF.Read()
                TipoCom = SQ_READ_CONF.Item("TipoCom")
                NumeroComStringa = SQ_READ_CONF.Item("NumeroComStringa")
            Loop
            ' Checking a button below saves through SQ_CON_CONF, so the reader is released first.
            SQ_READ_CONF.Close()

            cmbSerialiDisponibili.Visible = False
            ' Red marks the stored port as not yet found among the machine's ports;
            ' SERIALI_DISPONIBILI turns it dark blue when it finds a match.
            txtNumeroComStringa.ForeColor = Rosso
            txtNumeroComStringa.Text = NumeroComStringa
            ' Codes 1, 2 and 3 select serial, USB and demo. Checking a button runs its handler,
            ' which saves at once. Any other code leaves every button as it was.
            If TipoCom = 1 Then rdbConnessioneSeriale.Checked = True
            If TipoCom = 2 Then rdbConnessioneUSB.Checked = True
            If TipoCom = 3 Then rdbConnessioneDemo.Checked = True


        Catch ex As Exception
            MessageBox.Show("Errore su leggi configurazione seriale" & vbCrLf & Now & vbCrLf & ex.Message)
        Finally
            If Not IsNothing(SQ_READ_CONF) Then SQ_READ_CONF.Close()
            If Not IsNothing(SQ_CON_CONF) Then
                SQ_CON_CONF.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Reads the BMV row the same way the communication loader does. BMV_GraNum is read into its
    ''' variable but not shown in any control here.
    ''' </summary>
    Public Sub LEGGI_CONFIGURAZIONE_BMV_COM()
        SQ_CON_CONF = New SQLiteConnection(File_DB_CONF)
        SQ_CON_CONF.Open()

        SQ_CMD_CONF = New SQLiteCommand("SELECT BMV_Abilitato, BMV_NumeroComStringa, BMV_GraNum FROM BMV WHERE Id = 1", SQ_CON_CONF)
        SQ_READ_CONF = SQ_CMD_CONF.ExecuteReader

        Try

            Do While SQ_READ_CONF.Read()
                BMV_Abilitato = SQ_READ_CONF.Item("BMV_Abilitato")
                BMV_NumeroComStringa = SQ_READ_CONF.Item("BMV_NumeroComStringa")
                BMV_GraNum = SQ_READ_CONF.Item("BMV_GraNum")
            Loop
            ' Checking the box below saves through SQ_CON_CONF, so the reader is released first.
            SQ_READ_CONF.Close()

            cmbBMV_SerialiDisponibili.Visible = False
            txtBMV_NumeroComStringa.ForeColor = Rosso
            txtBMV_NumeroComStringa.Text = BMV_NumeroComStringa
            ' The box is only ever checked here, never cleared, so a stored 0 leaves it in
            ' whatever state it already had.
            If BMV_Abilitato = 1 Then chkBMV_Abilitato.Checked = True


        Catch ex As Exception
            MessageBox.Show("Errore su BMV leggi configurazione seriale" & vbCrLf & Now & vbCrLf & ex.Message)
        Finally
            If Not IsNothing(SQ_READ_CONF) Then SQ_READ_CONF.Close()
            If Not IsNothing(SQ_CON_CONF) Then
                SQ_CON_CONF.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Works like the BMV loader. The LITIO_IP column goes into the variable LitioLucIP.
    ''' </summary>
    Public Sub LEGGI_CONFIGURAZIONE_LITIO_COM()
        SQ_CON_CONF = New SQLiteConnection(File_DB_CONF)
        SQ_CON_CONF.Open()

        SQ_CMD_CONF = New SQLiteCommand("SELECT LITIO_Abilitato, LITIO_NumeroComStringa, LITIO_IP FROM LITIO WHERE Id = 1", SQ_CON_CONF)
        SQ_READ_CONF = SQ_CMD_CONF.ExecuteReader

        Try

            Do While SQ_READ_CONF.Read()
                LITIO_Abilitato = SQ_READ_CONF.Item("LITIO_Abilitato")
                LITIO_NumeroComStringa = SQ_READ_CONF.Item("LITIO_NumeroComStringa")
                LitioLucIP = SQ_READ_CONF.Item("LITIO_IP")
            Loop
            ' Checking the box below saves through SQ_CON_CONF, so the reader is released first.
            SQ_READ_CONF.Close()

            cmbLITIO_SerialiDisponibili.Visible = False
            txtLITIO_NumeroComStringa.ForeColor = Rosso
            txtLITIO_NumeroComStringa.Text = LITIO_NumeroComStringa
            ' As with BMV, a stored 0 does not uncheck the box.
            If LITIO_Abilitato = 1 Then chkLITIO_Abilitato.Checked = True


        Catch ex As Exception
            MessageBox.Show("Errore su LITIO leggi configurazione seriale" & vbCrLf & Now & vbCrLf & ex.Message)
        Finally
            If Not IsNothing(SQ_READ_CONF) Then SQ_READ_CONF.Close()
            If Not IsNothing(SQ_CON_CONF) Then
                SQ_CON_CONF.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Works like the BMV loader, but for the PYLONTECH table, which has no third column.
    ''' </summary>
    Public Sub LEGGI_CONFIGURAZIONE_PYLONTECH_COM()
        SQ_CON_CONF = New SQLiteConnection(File_DB_CONF)
        SQ_CON_CONF.Open()

        SQ_CMD_CONF = New SQLiteCommand("SELECT PYL_Abilitato, PYL_NumeroComStringa FROM PYLONTECH WHERE Id = 1", SQ_CON_CONF)
        SQ_READ_CONF = SQ_CMD_CONF.ExecuteReader

        Try

            Do While SQ_READ_CONF.Read()
                PYL_Abilitato = SQ_READ_CONF.Item("PYL_Abilitato")
                PYL_NumeroComStringa = SQ_READ_CONF.Item("PYL_NumeroComStringa")
            Loop
            ' Checking the box below saves through SQ_CON_CONF, so the reader is released first.
            SQ_READ_CONF.Close()

            cmbPYL_SerialiDisponibili.Visible = False
            txtPYL_NumeroComStringa.ForeColor = Rosso
            txtPYL_NumeroComStringa.Text = PYL_NumeroComStringa
            If PYL_Abilitato = 1 Then chkPYL_Abilitato.Checked = True


        Catch ex As Exception
            MessageBox.Show("Errore su PYLONTECH leggi configurazione seriale" & vbCrLf & Now & vbCrLf & ex.Message)
        Finally
            If Not IsNothing(SQ_READ_CONF) Then SQ_READ_CONF.Close()
            If Not IsNothing(SQ_CON_CONF) Then
                SQ_CON_CONF.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Loads the TEMPRUM flag and IP, with Provenienza set for the duration of the load.
    ''' </summary>
    Public Sub LEGGI_CONFIGURAZIONE_TEMPRUM()
        Provenienza = "LEGGI_CONFIGURAZIONE_TEMPRUM"

        SQ_CON_CONF = New SQLiteConnection(File_DB_CONF)
        SQ_CON_CONF.Open()

        SQ_CMD_CONF = New SQLiteCommand("SELECT TemprumAbilitato, TemprumIP FROM TEMPRUM WHERE Id = 1", SQ_CON_CONF)
        SQ_READ_CONF = SQ_CMD_CONF.ExecuteReader

        Try

            Do While SQ_READ_CONF.Read()
                TemprumAbilitato = SQ_READ_CONF.Item("TemprumAbilitato")
                TemprumIP = SQ_READ_CONF.Item("TemprumIP")
            Loop

            ' The checkbox is set before the IP text box is filled, so any handler fired by the
            ' checkbox still sees the old text.
            If TemprumAbilitato = 1 Then chkTemprumAbilitato.Checked = True
            txtTemprumIP.Text = TemprumIP

        Catch ex As Exception
            MessageBox.Show("Errore su TEMPRUM leggi configurazione" & vbCrLf & Now & vbCrLf & ex.Message)
        Finally
            If Not IsNothing(SQ_READ_CONF) Then SQ_READ_CONF.Close()
            If Not IsNothing(SQ_CON_CONF) Then
                SQ_CON_CONF.Close()
            End If
        End Try
        Provenienza = ""
    End Sub

    ''' <summary>
    ''' Here the connection is opened inside the Try block, so a failure to open is reported by the
    ''' message box rather than propagating to the caller.
    ''' </summary>
    Public Sub REGISTRA_CONFIGURAZIONE_TEMPRUM()
        SQ_CON_CONF = New SQLiteConnection(File_DB_CONF)

        Try
            SQ_CON_CONF.Open()
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand
            SQ_CMD_CONF.CommandText = "SELECT TemprumAbilitato, TemprumIP FROM TEMPRUM;"
            SQ_CMD_CONF.ExecuteNonQuery()

            SQ_CMD_CONF.CommandText = "UPDATE TEMPRUM SET "
            ' The flag is written unquoted as a number, and the IP is written quoted with its
            ' apostrophes doubled; the target is always row Id 1.
            SQ_CMD_CONF.CommandText &= "TemprumAbilitato = " & TemprumAbilitato & ", "
            SQ_CMD_CONF.CommandText &= "TemprumIP  = '" & Replace(TemprumIP, "'", "''") & "' "
            SQ_CMD_CONF.CommandText &= "WHERE Id = 1; "
            SQ_CMD_CONF.ExecuteNonQuery()

        Catch ex As Exception
            MessageBox.Show("Errore su TEMPRUM registra configurazione" & vbCrLf & Now & vbCrLf & ex.Message)
        Finally
            If Not IsNothing(SQ_CON_CONF) Then
                SQ_CON_CONF.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the TEMPRUM loader for the PLURITEMP table and its controls.
    ''' </summary>
    Public Sub LEGGI_CONFIGURAZIONE_PLURITEMP()
        Provenienza = "LEGGI_CONFIGURAZIONE_PLURITEMP"

        SQ_CON_CONF = New SQLiteConnection(File_DB_CONF)
        SQ_CON_CONF.Open()

        SQ_CMD_CONF = New SQLiteCommand("SELECT PluriTempAbilitato, PluriTempIP FROM PLURITEMP WHERE Id = 1", SQ_CON_CONF)
        SQ_READ_CONF = SQ_CMD_CONF.ExecuteReader

        Try

            Do While SQ_READ_CONF.Read()
                PluriTempAbilitato = SQ_READ_CONF.Item("PluriTempAbilitato")
                PluriTempIP = SQ_READ_CONF.Item("PluriTempIP")
            Loop

            ' The box is only checked, never cleared, and the text box is filled afterwards.
            If PluriTempAbilitato = 1 Then chkPluriTempAbilitato.Checked = True
            txtPluriTempIP.Text = PluriTempIP

        Catch ex As Exception
            MessageBox.Show("Errore su PLURITEMP leggi configurazione" & vbCrLf & Now & vbCrLf & ex.Message)
        Finally
            If Not IsNothing(SQ_READ_CONF) Then SQ_READ_CONF.Close()
            If Not IsNothing(SQ_CON_CONF) Then
                SQ_CON_CONF.Close()
            End If
        End Try
        Provenienza = ""
    End Sub

    ''' <summary>
    ''' Mirrors the TEMPRUM save for the PLURITEMP table, with the open also inside the Try block.
    ''' </summary>
    Public Sub REGISTRA_CONFIGURAZIONE_PLURITEMP()
        SQ_CON_CONF = New SQLiteConnection(File_DB_CONF)

        Try
            SQ_CON_CONF.Open()
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand
            SQ_CMD_CONF.CommandText = "SELECT PluriTempAbilitato, PluriTempIP FROM PLURITEMP;"
            SQ_CMD_CONF.ExecuteNonQuery()

            SQ_CMD_CONF.CommandText = "UPDATE PLURITEMP SET "
            SQ_CMD_CONF.CommandText &= "PluriTempAbilitato = " & PluriTempAbilitato & ", "
            SQ_CMD_CONF.CommandText &= "PluriTempIP  = '" & Replace(PluriTempIP, "'", "''") & "' "
            SQ_CMD_CONF.CommandText &= "WHERE Id = 1; "
            SQ_CMD_CONF.ExecuteNonQuery()

        Catch ex As Exception
            MessageBox.Show("Errore su PLURITEMP registra configurazione" & vbCrLf & Now & vbCrLf & ex.Message)
        Finally
            If Not IsNothing(SQ_CON_CONF) Then
                SQ_CON_CONF.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Fills the four combo boxes on this form and the one on frmStart with the machine's serial
    ''' port names. It then selects, in each of this form's lists, the port that matches its text
    ''' box.
    ''' </summary>
    Public Sub SERIALI_DISPONIBILI()
        Try
            Dim AvailableComPorts As String() = System.IO.Ports.SerialPort.GetPortNames()
            Dim Seriali_Index = 0
            Dim Seriali_Element As String
            Dim idx_CercaCom As String
            Dim QtySeriali_Max As Integer
            QtySeriali = 0

            ' The clearing runs inside a loop over the ports. When no port is found, the lists are
            ' not cleared and keep their earlier entries.
            For Each port In AvailableComPorts
                cmbSerialiDisponibili.Items.Clear()
                frmStart.cmbSerialiDisponibili.Items.Clear()
                cmbBMV_SerialiDisponibili.Items.Clear()
                cmbLITIO_SerialiDisponibili.Items.Clear()
                cmbPYL_SerialiDisponibili.Items.Clear()
            Next port

            For Each port In AvailableComPorts
                Seriali_Element = port
                cmbSerialiDisponibili.Items.Add(Seriali_Element)
                frmStart.cmbSerialiDisponibili.Items.Add(Seriali_Element)
                cmbBMV_SerialiDisponibili.Items.Add(Seriali_Element)
                cmbLITIO_SerialiDisponibili.Items.Add(Seriali_Element)
                cmbPYL_SerialiDisponibili.Items.Add(Seriali_Element)
                ' QtySeriali is shared beyond this method and ends up equal to the number of ports
                ' listed.
                QtySeriali = QtySeriali + 1
            Next port

            If QtySeriali > 0 Then
                ' The first port is preselected only on frmStart; this form's lists are selected
                ' by the matching below.
                frmStart.cmbSerialiDisponibili.SelectedIndex = 0
            End If

            ' With zero ports this gives -1, so none of the four search loops run and the text
            ' boxes stay red.
            QtySeriali_Max = QtySeriali - 1

            'Rosso Porta NON presente Blu Porta presente
            'Cerca la porta di comunicazione tra quelle disponibili
            For Seriali_Index = 0 To QtySeriali_Max
                idx_CercaCom = cmbSerialiDisponibili.Items(Seriali_Index)
                ' The combo item must equal the text box exactly for the port to count as present.
                If idx_CercaCom = Me.txtNumeroComStringa.Text Then
                    Me.txtNumeroComStringa.ForeColor = BluScuro
                    Me.cmbSerialiDisponibili.SelectedIndex = Seriali_Index
                    ' Pushing the loop variable past its limit ends the For loop, so only the
                    ' first match is selected. For example, with 3 ports and a match at index 1,
                    ' the variable becomes 3, Next raises it to 4, which exceeds the limit of 2,
                    ' and the loop exits.
                    Seriali_Index = QtySeriali
                End If
            Next
            ' This block and the two after it repeat the same search for the BMV, LITIO and
            ' PYLONTECH ports, each against its own list and text box.
            For Seriali_Index = 0 To QtySeriali_Max
                idx_CercaCom = cmbBMV_SerialiDisponibili.Items(Seriali_Index)
                If idx_CercaCom = Me.txtBMV_NumeroComStringa.Text Then
                    Me.txtBMV_NumeroComStringa.ForeColor = BluScuro
                    Me.cmbBMV_SerialiDisponibili.SelectedIndex = Seriali_Index
                    Seriali_Index = QtySeriali
                End If
            Next
            For Seriali_Index = 0 To QtySeriali_Max
                idx_CercaCom = cmbLITIO_SerialiDisponibili.Items(Seriali_Index)
                If idx_CercaCom = Me.txtLITIO_NumeroComStringa.Text Then
                    Me.txtLITIO_NumeroComStringa.ForeColor = BluScuro
                    Me.cmbLITIO_SerialiDisponibili.SelectedIndex = Seriali_Index
                    Seriali_Index = QtySeriali
                End If
            Next
            For Seriali_Index = 0 To QtySeriali_Max
                idx_CercaCom = cmbPYL_SerialiDisponibili.Items(Seriali_Index)
                If idx_CercaCom = Me.txtPYL_NumeroComStringa.Text Then
                    Me.txtPYL_NumeroComStringa.ForeColor = BluScuro
                    Me.cmbPYL_SerialiDisponibili.SelectedIndex = Seriali_Index
                    Seriali_Index = QtySeriali
                End If
            Next

        Catch ex As Exception
            MessageBox.Show("Errore su SERIALI DISPONIBILI" & vbCrLf & Now & vbCrLf & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Re-enables the main window and makes it visible again before this form closes.
    ''' </summary>
    Private Sub cmdTornaMainDaSetup_Click(sender As Object, e As EventArgs) Handles cmdTornaMainDaSetup.Click
        frmMain.Enabled = True
        frmMain.Opacity = 100
        Me.Close()
    End Sub

    ''' <summary>
    ''' The handler does not test Checked, so it runs whenever this button changes state in either
    ''' direction. It saves immediately, including when a loader checks the button.
    ''' </summary>
    Private Sub rdbConnessioneSeriale_CheckedChanged(sender As Object, e As EventArgs) Handles rdbConnessioneSeriale.CheckedChanged
        TipoCom = 1
        txtNumeroComStringa.Visible = True
        txtNumeroComStringa.Enabled = True
        ' For a serial link, TxRx takes the port name typed in the box; the other two modes store
        ' a fixed word instead.
        TxRx = txtNumeroComStringa.Text
        REGISTRA_CONFIGURAZIONE_SERIALE()
    End Sub
    Private Sub rdbConnessioneUSB_CheckedChanged(sender As Object, e As EventArgs) Handles rdbConnessioneUSB.CheckedChanged
        TipoCom = 2
        TxRx = "USB"
        ' USB and demo modes need no port name, so both the port picker and the text box are
        ' hidden.
        cmbSerialiDisponibili.Visible = False
        txtNumeroComStringa.Enabled = False
        txtNumeroComStringa.Visible = False
        REGISTRA_CONFIGURAZIONE_SERIALE()
    End Sub
    ''' <summary>
    ''' Code 3 matches the demo branch in LEGGI_CONFIGURAZIONE_TIPOCOM, so a demo choice reloads as
    ''' demo.
    ''' </summary>
    Private Sub rdbConnessioneDemo_CheckedChanged(sender As Object, e As EventArgs) Handles rdbConnessioneDemo.CheckedChanged
        TipoCom = 3
        TxRx = "DEMO"
        cmbSerialiDisponibili.Visible = False
        txtNumeroComStringa.Enabled = False
        txtNumeroComStringa.Visible = False
        REGISTRA_CONFIGURAZIONE_SERIALE()
    End Sub
End Class
