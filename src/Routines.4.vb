Imports System.Reflection
Imports System
Imports System.IO
Imports System.IO.Ports
Imports System.Management
Imports System.Globalization
Imports System.Reflection.Assembly
Imports System.Math
Imports System.Net.Sockets
Imports System.Windows.Forms
Imports Finisar


Partial Module Routines


    '***
    '*** Generali
    '***

    Private Sub LuciAppWriteCallBack(ar As IAsyncResult)
        ' The stream is passed as the state object of the asynchronous write. EndWrite completes
        ' that write, and any write error is raised here.
        Dim stream As NetworkStream = ar.AsyncState
        stream.EndWrite(ar)
    End Sub

    ''' <summary>
    ''' Loads the notification settings from ALLARME_INVIO into the shared variables, copies them to
    ''' frmNotifiche, then rebuilds the flag text for LuciApp.
    ''' </summary>
    Public Sub LEGGI_CONFIGURAZIONE_CHKINVIOABILITATO()
        Try
            SQ_CON_CONF = New SQLite.SQLiteConnection(File_DB_CONF)
            SQ_CON_CONF.Open()
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand
            SQ_CMD_CONF.CommandText = "SELECT * FROM ALLARME_INVIO;"
            SQ_READ_CONF = SQ_CMD_CONF.ExecuteReader

            Dim txt_soglia As String    'Serve per sostituire le , con i . delle soglie
            ' Each row overwrites the same variables, so with several rows the last one wins. With
            ' no rows, the previous values stay and are still shown on the form below.
            While SQ_READ_CONF.Read
                InvioAllarmeQPIWSAbilitato(2) = SQ_READ_CONF("AllarmeQPIWS_2")
                InvioAllarmeQPIWSAbilitato(6) = SQ_READ_CONF("AllarmeQPIWS_6")
                InvioAllarmeQPIWSAbilitato_Triangolo(6) = SQ_READ_CONF("AllarmeQPIWS_6_Triangolo")
                InvioAllarmeQPIWSAbilitato(10) = SQ_READ_CONF("AllarmeQPIWS_10")
                InvioAllarmeQPIWSAbilitato(11) = SQ_READ_CONF("AllarmeQPIWS_11")
                InvioAllarmeQPIWSAbilitato(12) = SQ_READ_CONF("AllarmeQPIWS_12")
                InvioAllarmeQPIWSAbilitato(13) = SQ_READ_CONF("AllarmeQPIWS_13")
                InvioAllarmeQPIWSAbilitato(17) = SQ_READ_CONF("AllarmeQPIWS_17")
                InvioAllarmeQPIWSAbilitato(50) = SQ_READ_CONF("AllarmeQPIWS_50")
                InvioAllarmeQPIWSAbilitato_Triangolo(50) = SQ_READ_CONF("AllarmeQPIWS_50_Triangolo")
                InvioAllarmeQPIWSAbilitato(51) = SQ_READ_CONF("AllarmeQPIWS_51")
                InvioAllarmeQPIWSAbilitato_Triangolo(51) = SQ_READ_CONF("AllarmeQPIWS_51_Triangolo")
                InvioAllarmeQPIWSAbilitato(52) = SQ_READ_CONF("AllarmeQPIWS_52")
                InvioAllarmeQPIWSAbilitato_Triangolo(52) = SQ_READ_CONF("AllarmeQPIWS_52_Triangolo")
                InvioAllarmeQPIWSAbilitato(53) = SQ_READ_CONF("AllarmeQPIWS_53")
                InvioAllarmeQPIWSAbilitato(54) = SQ_READ_CONF("AllarmeQPIWS_54")
                InvioAllarmeQPIWSAbilitato_Triangolo(54) = SQ_READ_CONF("AllarmeQPIWS_54_Triangolo")
                txt_soglia = SQ_READ_CONF("AllarmeQPIWS_54_SogliaBatteria")
                ' Stored thresholds may use a decimal comma, so commas become dots before the
                ' en-US parse: "3,5" becomes "3.5", which parses to 3.5. A value that still fails
                ' to parse throws, and the settings after it in this row are not loaded.
                txt_soglia = Replace(txt_soglia, ",", ".")
                InvioAllarmeQPIWS_54_SogliaBatteria = Double.Parse(txt_soglia, New CultureInfo("en-US"))
                InvioAllarmeQPIWSAbilitato(55) = SQ_READ_CONF("AllarmeQPIWS_55")
                InvioAllarmeQPIWSAbilitato(99) = SQ_READ_CONF("AllarmeQPIWS_99")
                InvioAllarmeQPIWS_EMail = SQ_READ_CONF("AllarmeQPIWS_Email")
                InvioAllarmeQPIWS_Luciapp = SQ_READ_CONF("AllarmeQPIWS_Luciapp")
                MailNormale = SQ_READ_CONF("MailNormale")

            End While


            frmNotifiche.chkInvioAllarmeQPIWSAbilitato_2.CheckState = InvioAllarmeQPIWSAbilitato(2)
            frmNotifiche.chkInvioAllarmeQPIWSAbilitato_6.CheckState = InvioAllarmeQPIWSAbilitato(6)
            frmNotifiche.chkInvioAllarmeQPIWSAbilitato_6_Triangolo.CheckState = InvioAllarmeQPIWSAbilitato_Triangolo(6)
            frmNotifiche.chkInvioAllarmeQPIWSAbilitato_10.CheckState = InvioAllarmeQPIWSAbilitato(10)
            frmNotifiche.chkInvioAllarmeQPIWSAbilitato_11.CheckState = InvioAllarmeQPIWSAbilitato(11)
            frmNotifiche.chkInvioAllarmeQPIWSAbilitato_12.CheckState = InvioAllarmeQPIWSAbilitato(12)
            frmNotifiche.chkInvioAllarmeQPIWSAbilitato_13.CheckState = InvioAllarmeQPIWSAbilitato(13)
            frmNotifiche.chkInvioAllarmeQPIWSAbilitato_17.CheckState = InvioAllarmeQPIWSAbilitato(17)
            frmNotifiche.chkInvioAllarmeQPIWSAbilitato_50.CheckState = InvioAllarmeQPIWSAbilitato(50)
            frmNotifiche.chkInvioAllarmeQPIWSAbilitato_50_Triangolo.CheckState = InvioAllarmeQPIWSAbilitato_Triangolo(50)
            frmNotifiche.chkInvioAllarmeQPIWSAbilitato_51.CheckState = InvioAllarmeQPIWSAbilitato(51)
            frmNotifiche.chkInvioAllarmeQPIWSAbilitato_51_Triangolo.CheckState = InvioAllarmeQPIWSAbilitato_Triangolo(51)
            frmNotifiche.chkInvioAllarmeQPIWSAbilitato_52.CheckState = InvioAllarmeQPIWSAbilitato(52)
            frmNotifiche.chkInvioAllarmeQPIWSAbilitato_52_Triangolo.CheckState = InvioAllarmeQPIWSAbilitato_Triangolo(52)
            frmNotifiche.chkInvioAllarmeQPIWSAbilitato_53.CheckState = InvioAllarmeQPIWSAbilitato(53)
            frmNotifiche.chkInvioAllarmeQPIWSAbilitato_54.CheckState = InvioAllarmeQPIWSAbilitato(54)
            frmNotifiche.chkInvioAllarmeQPIWSAbilitato_54_Triangolo.CheckState = InvioAllarmeQPIWSAbilitato_Triangolo(54)
            ' The en-US format gives the box a dot separator, matching the parse done when saving.
            frmNotifiche.txtAllarmeQPIWS_54_SogliaBatteria.Text = InvioAllarmeQPIWS_54_SogliaBatteria.ToString(New CultureInfo("en-US"))
            frmNotifiche.chkInvioAllarmeQPIWSAbilitato_55.CheckState = InvioAllarmeQPIWSAbilitato(55)
            frmNotifiche.chkInvioAllarmeQPIWSAbilitato_99.CheckState = InvioAllarmeQPIWSAbilitato(99)
            frmNotifiche.chkAllarmeQPIWS_Email.CheckState = InvioAllarmeQPIWS_EMail
            frmNotifiche.chkAllarmeQPIWS_Luciapp.CheckState = InvioAllarmeQPIWS_Luciapp
            frmNotifiche.txtMailNormale.Text = MailNormale

        Catch Ex As Exception
            ' After an error the routine does not stop. Form fields already set keep their values,
            ' and the flag text is still rebuilt from whatever is in memory.
            SCS("LEGGI_CONFIGURAZIONE_CHKINVIOABILITATO - " & Ex.Message)
        Finally
            ' The connection is closed in Finally so it is released even when opening, reading or
            ' parsing fails.
            If Not IsNothing(SQ_CON_CONF) Then
                SQ_CON_CONF.Close()
            End If
        End Try

        'Prepara la stringa dei flag da inviare a LuciApp

        PREPARA_STRINGA_FLAG_PER_LUCIAPP()


    End Sub

    ''' <summary>
    ''' Rebuilds FlagAllarmiTesto from the current enable flags. It must run after any change to
    ''' InvioAllarmeQPIWSAbilitato, or the text sent to the app stays stale.
    ''' </summary>
    Public Sub PREPARA_STRINGA_FLAG_PER_LUCIAPP()
        ' Indices 0 to 100 exist, but only 1 to 100 are used, so the text is always 100 characters
        ' and character n holds alarm n. With alarm 2 enabled, its value sits in the second
        ' character.
        Dim FlagAllarmi(100) As String

        FlagAllarmiTesto = String.Empty

        ' Every position defaults to "0" so positions not assigned below still add one character
        ' each and keep the later positions aligned.
        For b = 1 To 100
            FlagAllarmi(b) = "0"
        Next
        FlagAllarmi(2) = InvioAllarmeQPIWSAbilitato(2)
        FlagAllarmi(6) = InvioAllarmeQPIWSAbilitato(6)
        FlagAllarmi(10) = InvioAllarmeQPIWSAbilitato(10)
        FlagAllarmi(11) = InvioAllarmeQPIWSAbilitato(11)
        FlagAllarmi(12) = InvioAllarmeQPIWSAbilitato(12)
        FlagAllarmi(13) = InvioAllarmeQPIWSAbilitato(13)
        FlagAllarmi(17) = InvioAllarmeQPIWSAbilitato(17)
        FlagAllarmi(50) = InvioAllarmeQPIWSAbilitato(50)
        FlagAllarmi(51) = InvioAllarmeQPIWSAbilitato(51)
        FlagAllarmi(52) = InvioAllarmeQPIWSAbilitato(52)
        FlagAllarmi(53) = InvioAllarmeQPIWSAbilitato(53)
        FlagAllarmi(54) = InvioAllarmeQPIWSAbilitato(54)
        FlagAllarmi(55) = InvioAllarmeQPIWSAbilitato(55)
        FlagAllarmi(99) = InvioAllarmeQPIWSAbilitato(99)

        For b = 1 To 100
            FlagAllarmiTesto = FlagAllarmiTesto & FlagAllarmi(b)
        Next


    End Sub

    ''' <summary>
    ''' Reads the settings from frmNotifiche into the shared variables, writes them to the database,
    ''' then rebuilds the flag text. The form is the source, so it must be loaded first.
    ''' </summary>
    Public Sub REGISTRA_CONFIGURAZIONE_CHKINVIOABILITATO()
        Try
            SQ_CON_CONF = New SQLite.SQLiteConnection(File_DB_CONF)
            SQ_CON_CONF.Open()
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand

            InvioAllarmeQPIWSAbilitato(2) = frmNotifiche.chkInvioAllarmeQPIWSAbilitato_2.CheckState
            InvioAllarmeQPIWSAbilitato(6) = frmNotifiche.chkInvioAllarmeQPIWSAbilitato_6.CheckState
            InvioAllarmeQPIWSAbilitato_Triangolo(6) = frmNotifiche.chkInvioAllarmeQPIWSAbilitato_6_Triangolo.CheckState
            InvioAllarmeQPIWSAbilitato(10) = frmNotifiche.chkInvioAllarmeQPIWSAbilitato_10.CheckState
            InvioAllarmeQPIWSAbilitato(11) = frmNotifiche.chkInvioAllarmeQPIWSAbilitato_11.CheckState
            InvioAllarmeQPIWSAbilitato(12) = frmNotifiche.chkInvioAllarmeQPIWSAbilitato_12.CheckState
            InvioAllarmeQPIWSAbilitato(13) = frmNotifiche.chkInvioAllarmeQPIWSAbilitato_13.CheckState
            InvioAllarmeQPIWSAbilitato(17) = frmNotifiche.chkInvioAllarmeQPIWSAbilitato_17.CheckState
            InvioAllarmeQPIWSAbilitato(50) = frmNotifiche.chkInvioAllarmeQPIWSAbilitato_50.CheckState
            InvioAllarmeQPIWSAbilitato_Triangolo(50) = frmNotifiche.chkInvioAllarmeQPIWSAbilitato_50_Triangolo.CheckState
            InvioAllarmeQPIWSAbilitato(51) = frmNotifiche.chkInvioAllarmeQPIWSAbilitato_51.CheckState
            InvioAllarmeQPIWSAbilitato_Triangolo(51) = frmNotifiche.chkInvioAllarmeQPIWSAbilitato_51_Triangolo.CheckState
            InvioAllarmeQPIWSAbilitato(52) = frmNotifiche.chkInvioAllarmeQPIWSAbilitato_52.CheckState
            InvioAllarmeQPIWSAbilitato_Triangolo(52) = frmNotifiche.chkInvioAllarmeQPIWSAbilitato_52_Triangolo.CheckState
            InvioAllarmeQPIWSAbilitato(53) = frmNotifiche.chkInvioAllarmeQPIWSAbilitato_53.CheckState
            InvioAllarmeQPIWSAbilitato(54) = frmNotifiche.chkInvioAllarmeQPIWSAbilitato_54.CheckState
            InvioAllarmeQPIWSAbilitato_Triangolo(54) = frmNotifiche.chkInvioAllarmeQPIWSAbilitato_54_Triangolo.CheckState
            ' The text must be in en-US format, the same format used to fill the box on load. If
            ' parsing throws, the UPDATE never runs, but the flags read from the form above are
            ' already in memory, and the flag text at the end is rebuilt from them.
            InvioAllarmeQPIWS_54_SogliaBatteria = Double.Parse(frmNotifiche.txtAllarmeQPIWS_54_SogliaBatteria.Text, New CultureInfo("en-US"))
            InvioAllarmeQPIWSAbilitato(55) = frmNotifiche.chkInvioAllarmeQPIWSAbilitato_55.CheckState
            InvioAllarmeQPIWSAbilitato(99) = frmNotifiche.chkInvioAllarmeQPIWSAbilitato_99.CheckState
            InvioAllarmeQPIWS_EMail = frmNotifiche.chkAllarmeQPIWS_Email.CheckState
            InvioAllarmeQPIWS_Luciapp = frmNotifiche.chkAllarmeQPIWS_Luciapp.CheckState

            MailNormale = frmNotifiche.txtMailNormale.Text

            SQ_CMD_CONF.CommandText = "UPDATE ALLARME_INVIO SET "

            SQ_CMD_CONF.CommandText += "AllarmeQPIWS_2 = " & InvioAllarmeQPIWSAbilitato(2) & ", "
            SQ_CMD_CONF.CommandText += "AllarmeQPIWS_6 = " & InvioAllarmeQPIWSAbilitato(6) & ", "
            SQ_CMD_CONF.CommandText += "AllarmeQPIWS_6_Triangolo = " & InvioAllarmeQPIWSAbilitato_Triangolo(6) & ", "
            SQ_CMD_CONF.CommandText += "AllarmeQPIWS_10 = " & InvioAllarmeQPIWSAbilitato(10) & ", "
            SQ_CMD_CONF.CommandText += "AllarmeQPIWS_11 = " & InvioAllarmeQPIWSAbilitato(11) & ", "
            SQ_CMD_CONF.CommandText += "AllarmeQPIWS_12 = " & InvioAllarmeQPIWSAbilitato(12) & ", "
            SQ_CMD_CONF.CommandText += "AllarmeQPIWS_13 = " & InvioAllarmeQPIWSAbilitato(13) & ", "
            SQ_CMD_CONF.CommandText += "AllarmeQPIWS_17 = " & InvioAllarmeQPIWSAbilitato(17) & ", "
            SQ_CMD_CONF.CommandText += "AllarmeQPIWS_50 = " & InvioAllarmeQPIWSAbilitato(50) & ", "
            SQ_CMD_CONF.CommandText += "AllarmeQPIWS_50_Triangolo = " & InvioAllarmeQPIWSAbilitato_Triangolo(50) & ", "
            SQ_CMD_CONF.CommandText += "AllarmeQPIWS_51 = " & InvioAllarmeQPIWSAbilitato(51) & ", "
            SQ_CMD_CONF.CommandText += "AllarmeQPIWS_51_Triangolo = " & InvioAllarmeQPIWSAbilitato_Triangolo(51) & ", "
            SQ_CMD_CONF.CommandText += "AllarmeQPIWS_52 = " & InvioAllarmeQPIWSAbilitato(52) & ", "
            SQ_CMD_CONF.CommandText += "AllarmeQPIWS_52_Triangolo = " & InvioAllarmeQPIWSAbilitato_Triangolo(52) & ", "
            SQ_CMD_CONF.CommandText += "AllarmeQPIWS_53 = " & InvioAllarmeQPIWSAbilitato(53) & ", "
            SQ_CMD_CONF.CommandText += "AllarmeQPIWS_54 = " & InvioAllarmeQPIWSAbilitato(54) & ", "
            SQ_CMD_CONF.CommandText += "AllarmeQPIWS_54_Triangolo = " & InvioAllarmeQPIWSAbilitato_Triangolo(54) & ", "
            ' The threshold is written as quoted text with a dot decimal separator, which the load
            ' routine parses directly.
            SQ_CMD_CONF.CommandText += "AllarmeQPIWS_54_SogliaBatteria = '" & InvioAllarmeQPIWS_54_SogliaBatteria.ToString(New CultureInfo("en-US")) & "', "
            SQ_CMD_CONF.CommandText += "AllarmeQPIWS_55 = " & InvioAllarmeQPIWSAbilitato(55) & ", "
            SQ_CMD_CONF.CommandText += "AllarmeQPIWS_99 = " & InvioAllarmeQPIWSAbilitato(99) & ", "
            SQ_CMD_CONF.CommandText += "AllarmeQPIWS_EMail = " & InvioAllarmeQPIWS_EMail & ", "
            SQ_CMD_CONF.CommandText += "AllarmeQPIWS_Luciapp = " & InvioAllarmeQPIWS_Luciapp & ", "
            ' Doubling single quotes keeps an address containing an apostrophe from ending the SQL
            ' literal early.
            SQ_CMD_CONF.CommandText += "MailNormale = '" & Replace(MailNormale, "'", "''") & "' "

            ' Only the row with ID 1 is written, while loading reads every row in the table.
            SQ_CMD_CONF.CommandText += "WHERE ID = 1"
            SQ_CMD_CONF.ExecuteNonQuery()

        Catch Ex As Exception
            SCS("REGISTRA_CONFIGURAZIONE_CHKINVIOABILITATO - " & Ex.Message)
        Finally
            ' The connection is closed even when parsing or the UPDATE throws.
            If Not IsNothing(SQ_CON_CONF) Then
                SQ_CON_CONF.Close()
            End If
        End Try

        ' Runs even if the save failed, so the flag text follows the in-memory values, not the
        ' database.
        PREPARA_STRINGA_FLAG_PER_LUCIAPP()

    End Sub


    Public Sub MODIFICA_STATUS_DI_TUTTI_I_CHECK()


    End Sub

    Public Sub COMMAND_ACCENDI_SPEGNI_TUTTI()


    End Sub

#Region "LuciApp e invii al cloud"

    '*** Server del cloud: lo stesso di LUCICLOUD (frmMain.15.vb)
    Private Const ServerCloud As String = "www.mivobex.example"
    Private Const PortaCloud As Integer = 80
    Private Const TempoMassimoCloud As Integer = 10000   'ms per connessione, scrittura e prima lettura
    Private Const MassimoRispostaCloud As Integer = 65536

    ''' <summary>
    ''' Invia una notifica a LuciApp (allarmi ON/OFF, test "060"/"061", "998" mail, "999" app).
    ''' Gira sul thread del chiamante, anche thread del pool: ogni errore viene loggato e ingoiato.
    ''' </summary>
    Public Sub LUCIAPP(Codice As String, Info As String, Messaggio As String, e As EventArgs)
        ' e non usato: arriva dai pulsanti di test
        Try
            If Rete_INTERNET_Disponibile = False Then
                SCS("LUCIAPP - rete non disponibile, notifica " & Codice & " non inviata")
                Exit Sub
            End If

            Dim Percorso As String = "/luciapp/notifica.php?"
            Percorso &= "qid=" & CODIFICA_PER_URL(SerialNumber)
            Percorso &= "&pwd_inv=" & CODIFICA_PER_URL(Trim(LuciCloudPwd))
            Percorso &= "&ver_num=" & CODIFICA_PER_URL(NumeroVersione)
            Percorso &= "&codice=" & CODIFICA_PER_URL(Codice)
            Percorso &= "&info=" & CODIFICA_PER_URL(Info)
            Percorso &= "&messaggio=" & CODIFICA_PER_URL(Messaggio)
            Percorso &= "&mail=" & CODIFICA_PER_URL(Trim(MailNormale))
            Percorso &= "&invio_mail=" & CODIFICA_PER_URL(InvioAllarmeQPIWS_EMail)
            Percorso &= "&invio_app=" & CODIFICA_PER_URL(InvioAllarmeQPIWS_Luciapp)

            ' Scrittura asincrona con LuciAppWriteCallBack, poi una risposta
            Dim Risposta As String = INVIA_RICHIESTA_CLOUD(Percorso, True)
            SCS("LUCIAPP - " & Codice & " - risposta: " & RIASSUNTO_RISPOSTA_CLOUD(Risposta))

        Catch ex As Exception
            SCS("LUCIAPP - " & Codice & " - " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Invia al cloud i dati del sistema (SO, framework, NTP, fuso, lingua, firmware).
    ''' La risposta puo' contenere "qtyusers=n", che aggiorna QtyUsers.
    ''' </summary>
    Public Sub INVIA_AL_CLOUD_INFO_SISTEMA()
        Try
            If LuciCloudAbilitato = 0 Then Exit Sub
            If Rete_INTERNET_Disponibile = False Then Exit Sub

            Dim Percorso As String = "/lucicloud/info_sistema.php?"
            Percorso &= "qid=" & CODIFICA_PER_URL(SerialNumber)
            Percorso &= "&pwd_inv=" & CODIFICA_PER_URL(Trim(LuciCloudPwd))
            Percorso &= "&ver_num=" & CODIFICA_PER_URL(NumeroVersione)
            Percorso &= "&so=" & CODIFICA_PER_URL(SysOperativo)
            Percorso &= "&framework=" & CODIFICA_PER_URL(FrameworkInstallato)
            Percorso &= "&ntp=" & CODIFICA_PER_URL(NTPflaggato)
            Percorso &= "&utc_offset=" & CODIFICA_PER_URL(UTC_Offset_TotMin)
            Percorso &= "&timezone=" & CODIFICA_PER_URL(TimeZoneStringa)
            Percorso &= "&lingua=" & CODIFICA_PER_URL(LinguaPerCloud)
            Percorso &= "&qvfw=" & CODIFICA_PER_URL(FirmwareMAIN)
            Percorso &= "&qvfw2=" & CODIFICA_PER_URL(FirmwareSEC)

            INVIA_AL_CLOUD_IN_BACKGROUND("INVIA_AL_CLOUD_INFO_SISTEMA", Percorso, True)

        Catch ex As Exception
            SCS("INVIA_AL_CLOUD_INFO_SISTEMA - " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Invia al cloud le impostazioni di ALLARME_INVIO (stringa flag, triangoli, soglia, mail).
    ''' Va chiamata dopo REGISTRA_CONFIGURAZIONE_CHKINVIOABILITATO, che ricostruisce FlagAllarmiTesto.
    ''' </summary>
    Public Sub INVIA_AL_CLOUD_CONFIGURAZIONE_CHKINVIOABILITATO()
        Try
            If LuciCloudAbilitato = 0 Then Exit Sub
            If Rete_INTERNET_Disponibile = False Then Exit Sub

            Dim Percorso As String = "/lucicloud/config_chk.php?"
            Percorso &= "qid=" & CODIFICA_PER_URL(SerialNumber)
            Percorso &= "&pwd_inv=" & CODIFICA_PER_URL(Trim(LuciCloudPwd))
            Percorso &= "&ver_num=" & CODIFICA_PER_URL(NumeroVersione)
            Percorso &= "&flag=" & CODIFICA_PER_URL(FlagAllarmiTesto)
            Percorso &= "&all_6_t=" & CODIFICA_PER_URL(InvioAllarmeQPIWSAbilitato_Triangolo(6))
            Percorso &= "&all_50_t=" & CODIFICA_PER_URL(InvioAllarmeQPIWSAbilitato_Triangolo(50))
            Percorso &= "&all_51_t=" & CODIFICA_PER_URL(InvioAllarmeQPIWSAbilitato_Triangolo(51))
            Percorso &= "&all_52_t=" & CODIFICA_PER_URL(InvioAllarmeQPIWSAbilitato_Triangolo(52))
            Percorso &= "&all_54_t=" & CODIFICA_PER_URL(InvioAllarmeQPIWSAbilitato_Triangolo(54))
            ' Soglia con il punto, come nel DB
            Percorso &= "&soglia_54=" & CODIFICA_PER_URL(InvioAllarmeQPIWS_54_SogliaBatteria.ToString(New CultureInfo("en-US")))
            ' Il 99 non sta nella stringa flag
            Percorso &= "&all_99=" & CODIFICA_PER_URL(InvioAllarmeQPIWSAbilitato(99))
            Percorso &= "&invio_mail=" & CODIFICA_PER_URL(InvioAllarmeQPIWS_EMail)
            Percorso &= "&invio_app=" & CODIFICA_PER_URL(InvioAllarmeQPIWS_Luciapp)
            Percorso &= "&mail=" & CODIFICA_PER_URL(Trim(MailNormale))

            INVIA_AL_CLOUD_IN_BACKGROUND("INVIA_AL_CLOUD_CONFIGURAZIONE_CHKINVIOABILITATO", Percorso, False)

        Catch ex As Exception
            SCS("INVIA_AL_CLOUD_CONFIGURAZIONE_CHKINVIOABILITATO - " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Invia al cloud il nome web dell'impianto e la lingua.
    ''' </summary>
    Public Sub INVIA_AL_CLOUD_CONFIGURAZIONE_WEBNOME_E_LINGUAGGIO()
        Try
            If LuciCloudAbilitato = 0 Then Exit Sub
            If Rete_INTERNET_Disponibile = False Then Exit Sub

            ' Spazi come "_", come fa LUCICLOUD (qui senza toccare WebNome)
            Dim NomeWeb As String = Replace(Trim(WebNome), " ", "_")

            Dim Percorso As String = "/lucicloud/config_webnome.php?"
            Percorso &= "qid=" & CODIFICA_PER_URL(SerialNumber)
            Percorso &= "&pwd_inv=" & CODIFICA_PER_URL(Trim(LuciCloudPwd))
            Percorso &= "&ver_num=" & CODIFICA_PER_URL(NumeroVersione)
            Percorso &= "&webnome=" & CODIFICA_PER_URL(NomeWeb)
            Percorso &= "&lingua=" & CODIFICA_PER_URL(LinguaPerCloud)

            INVIA_AL_CLOUD_IN_BACKGROUND("INVIA_AL_CLOUD_CONFIGURAZIONE_WEBNOME_E_LINGUAGGIO", Percorso, False)

        Catch ex As Exception
            SCS("INVIA_AL_CLOUD_CONFIGURAZIONE_WEBNOME_E_LINGUAGGIO - " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' I valori sono letti sul thread del chiamante; connessione e risposta vanno su un thread
    ''' del pool, cosi' il timer e i form non restano bloccati se il cloud non risponde.
    ''' </summary>
    Private Sub INVIA_AL_CLOUD_IN_BACKGROUND(NomeRoutine As String, Percorso As String, LeggiQtyUsers As Boolean)
        System.Threading.ThreadPool.QueueUserWorkItem(
            Sub(Stato As Object)
                Try
                    Dim Risposta As String = INVIA_RICHIESTA_CLOUD(Percorso, False)
                    SCS(NomeRoutine & " - risposta: " & RIASSUNTO_RISPOSTA_CLOUD(Risposta))
                    If LeggiQtyUsers Then LEGGI_QTYUSERS_DA_RISPOSTA(Risposta)
                Catch ex As Exception
                    Try
                        SCS(NomeRoutine & " - " & ex.Message)
                    Catch
                        ' il log non deve mai far cadere il thread
                    End Try
                End Try
            End Sub)
    End Sub

    ''' <summary>
    ''' Connessione TCP diretta al cloud (porta 80, senza proxy, come LUCICLOUD), una GET con la
    ''' stessa chiusura di LUCICLOUD, poi la risposta. Restituisce il testo ASCII ricevuto.
    ''' Gli errori salgono al chiamante, che li logga. Il socket viene sempre chiuso.
    ''' </summary>
    Private Function INVIA_RICHIESTA_CLOUD(Percorso As String, Optional ScritturaAsincrona As Boolean = False) As String
        Dim Client As New TcpClient()
        Dim Risposta As String = String.Empty

        Try
            Client.SendTimeout = TempoMassimoCloud
            Client.ReceiveTimeout = TempoMassimoCloud

            ' Connessione con tempo massimo (Connect da solo puo' restare appeso)
            Dim Connessione As IAsyncResult = Client.BeginConnect(ServerCloud, PortaCloud, Nothing, Nothing)
            If Connessione.AsyncWaitHandle.WaitOne(TempoMassimoCloud) = False Then
                Throw New TimeoutException("connessione a " & ServerCloud & " scaduta")
            End If
            Client.EndConnect(Connessione)

            ' Stessa chiusura della richiesta di LUCICLOUD
            Dim Richiesta As String = "GET " & Percorso & vbCrLf
            Richiesta &= " HTTP/1.0" & vbCrLf
            Richiesta &= "User-Agent: " & VersioneCompleta & vbCrLf
            Richiesta &= "Host: " & ServerCloud & vbCrLf
            Richiesta &= vbCrLf

            Dim Flusso As NetworkStream = Client.GetStream()
            Dim DatiDaInviare As Byte() = System.Text.Encoding.ASCII.GetBytes(Richiesta)

            If Flusso.CanWrite = False Then Throw New IOException("impossibile trasmettere")

            If ScritturaAsincrona Then
                ' Lo stream e' lo stato letto da LuciAppWriteCallBack
                Dim Scrittura As IAsyncResult = Flusso.BeginWrite(DatiDaInviare, 0, DatiDaInviare.Length, AddressOf LuciAppWriteCallBackProtetto, Flusso)
                Scrittura.AsyncWaitHandle.WaitOne(TempoMassimoCloud)
            Else
                Flusso.Write(DatiDaInviare, 0, DatiDaInviare.Length)
            End If

            ' Prima lettura: attende la risposta
            Dim Ricevuti(Client.ReceiveBufferSize - 1) As Byte
            Dim Letti As Integer = Flusso.Read(Ricevuti, 0, Ricevuti.Length)
            Dim Testo As New System.Text.StringBuilder()
            If Letti > 0 Then Testo.Append(System.Text.Encoding.ASCII.GetString(Ricevuti, 0, Letti))

            ' Il resto della stessa risposta, se arriva entro poco (HTTP/1.0: il server chiude)
            If Letti > 0 Then
                Client.ReceiveTimeout = 1000
                Try
                    Do While Testo.Length < MassimoRispostaCloud
                        Letti = Flusso.Read(Ricevuti, 0, Ricevuti.Length)
                        If Letti <= 0 Then Exit Do
                        Testo.Append(System.Text.Encoding.ASCII.GetString(Ricevuti, 0, Letti))
                    Loop
                Catch exFine As IOException
                    ' niente altro entro il tempo: la risposta e' quella gia' letta
                End Try
            End If

            Risposta = Testo.ToString()

        Finally
            Client.Close()
        End Try

        Return Risposta
    End Function

    ''' <summary>
    ''' Chiama LuciAppWriteCallBack dentro un Try: un errore di EndWrite su un thread del pool
    ''' chiuderebbe il programma.
    ''' </summary>
    Private Sub LuciAppWriteCallBackProtetto(ar As IAsyncResult)
        Try
            LuciAppWriteCallBack(ar)
        Catch ex As Exception
            Try
                SCS("LuciAppWriteCallBack - " & ex.Message)
            Catch
                ' il log non deve mai far cadere il thread
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Valore per la query string: Nothing diventa vuoto, i numeri hanno il punto decimale.
    ''' </summary>
    Private Function CODIFICA_PER_URL(Valore As Object) As String
        If Valore Is Nothing Then Return String.Empty
        Dim Testo As String = Convert.ToString(Valore, CultureInfo.InvariantCulture)
        If String.IsNullOrEmpty(Testo) Then Return String.Empty
        Return Uri.EscapeDataString(Testo)
    End Function

    ''' <summary>
    ''' Risposta del cloud su una riga sola e accorciata, per SCS.
    ''' </summary>
    Private Function RIASSUNTO_RISPOSTA_CLOUD(Risposta As String) As String
        If String.IsNullOrEmpty(Risposta) Then Return "(vuota)"
        Dim Testo As String = Risposta.Replace(vbNullChar, "").Replace(vbCr, " ").Replace(vbLf, " ").Trim()
        If Testo.Length > 300 Then Testo = Testo.Substring(0, 300) & "..."
        Return Testo
    End Function

    ''' <summary>
    ''' Cerca "qtyusers=n" nella risposta e mette n in QtyUsers; senza numero non cambia nulla.
    ''' </summary>
    Private Sub LEGGI_QTYUSERS_DA_RISPOSTA(Risposta As String)
        If String.IsNullOrEmpty(Risposta) Then Exit Sub

        Dim Posizione As Integer = Risposta.IndexOf("qtyusers=", StringComparison.OrdinalIgnoreCase)
        If Posizione < 0 Then Exit Sub
        Posizione += "qtyusers=".Length

        Dim Cifre As String = String.Empty
        Do While Posizione < Risposta.Length AndAlso Risposta(Posizione) >= "0"c AndAlso Risposta(Posizione) <= "9"c
            Cifre &= Risposta(Posizione)
            Posizione += 1
        Loop

        Dim Numero As Integer
        If Cifre <> String.Empty AndAlso Integer.TryParse(Cifre, Numero) Then
            QtyUsers = Numero
        End If
    End Sub

#End Region

End Module
