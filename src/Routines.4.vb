' Keeps the alarm-notification settings in step across three places: the ALLARME_INVIO table in
' the SQLite configuration database, the shared module globals, and the check boxes on
' frmNotifiche. Loading goes from table to globals to form, and saving goes from form to globals
' to table. Both paths end by calling PREPARA_STRINGA_FLAG_PER_LUCIAPP, so FlagAllarmiTesto always
' matches the globals before INVIA_AL_CLOUD_CONFIGURAZIONE_CHKINVIOABILITATO sends it. The cloud
' senders all go through INVIA_AL_CLOUD, which writes a hand-built HTTP/1.0 GET on a raw TCP
' socket. They share the SQ_*_CONF connection, command and reader globals, so these routines must
' not overlap.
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
        ' AsyncState must be the NetworkStream that was passed to BeginWrite, because the callback
        ' has no other way to reach it.
        Dim stream As NetworkStream = ar.AsyncState
        Try
            ' EndWrite finishes the asynchronous write and rethrows any error it hit; the Catch
            ' discards that error so it cannot escape on the callback thread.
            stream.EndWrite(ar)
        Catch ex As Exception
            ' The server closed the connection during the write.
        End Try
    End Sub

    ''' <summary>
    ''' Any exception jumps straight to the Catch, so a failure part-way through leaves the later
    ''' globals and every form control unchanged. PREPARA_STRINGA_FLAG_PER_LUCIAPP still runs
    ''' afterwards, because it sits outside the Try.
    ''' </summary>
    Public Sub LEGGI_CONFIGURAZIONE_CHKINVIOABILITATO()
        Try
            ' The connection is kept in a module-level global, so the Finally block can close it
            ' whether or not the query succeeded.
            SQ_CON_CONF = New SQLite.SQLiteConnection(File_DB_CONF)
            SQ_CON_CONF.Open()
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand
            SQ_CMD_CONF.CommandText = "SELECT * FROM ALLARME_INVIO;"
            SQ_READ_CONF = SQ_CMD_CONF.ExecuteReader

            Dim txt_soglia As String    'Serve per sostituire le , con i . delle soglie
            ' Every row is read, and each one overwrites the same globals, so with several rows
            ' the last one wins. With no rows the globals keep their earlier values, and the form
            ' is still filled from them.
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
                ' The threshold is stored as quoted text by
                ' REGISTRA_CONFIGURAZIONE_CHKINVIOABILITATO, so it is read back as a string rather
                ' than a number.
                txt_soglia = SQ_READ_CONF("AllarmeQPIWS_54_SogliaBatteria")
                txt_soglia = Replace(txt_soglia, ",", ".")
                ' The parse uses a fixed en-US culture, so a dot is the decimal mark on every
                ' system. For example, "11,5" becomes "11.5", which parses to 11.5. Text that
                ' still fails to parse throws and ends the loop.
                InvioAllarmeQPIWS_54_SogliaBatteria = Double.Parse(txt_soglia, New CultureInfo("en-US"))
                InvioAllarmeQPIWSAbilitato(55) = SQ_READ_CONF("AllarmeQPIWS_55")
                InvioAllarmeQPIWSAbilitato(99) = SQ_READ_CONF("AllarmeQPIWS_99")
                InvioAllarmeQPIWS_EMail = SQ_READ_CONF("AllarmeQPIWS_Email")
                InvioAllarmeQPIWS_Luciapp = SQ_READ_CONF("AllarmeQPIWS_Luciapp")
                MailNormale = SQ_READ_CONF("MailNormale")

            End While


            ' Each CheckState is assigned from the stored flag through an implicit conversion, so
            ' the stored values must be valid CheckState numbers.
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
            ' The threshold is shown in en-US form, so the save routine can parse it back with the
            ' same culture.
            frmNotifiche.txtAllarmeQPIWS_54_SogliaBatteria.Text = InvioAllarmeQPIWS_54_SogliaBatteria.ToString(New CultureInfo("en-US"))
            frmNotifiche.chkInvioAllarmeQPIWSAbilitato_55.CheckState = InvioAllarmeQPIWSAbilitato(55)
            frmNotifiche.chkInvioAllarmeQPIWSAbilitato_99.CheckState = InvioAllarmeQPIWSAbilitato(99)
            frmNotifiche.chkAllarmeQPIWS_Email.CheckState = InvioAllarmeQPIWS_EMail
            frmNotifiche.chkAllarmeQPIWS_Luciapp.CheckState = InvioAllarmeQPIWS_Luciapp
            frmNotifiche.txtMailNormale.Text = MailNormale

        Catch Ex As Exception
            ' Errors are only logged through SCS. The caller gets no signal that loading failed.
            SCS("LEGGI_CONFIGURAZIONE_CHKINVIOABILITATO - " & Ex.Message)
        Finally
            ' The reader is closed before its connection; the null checks cover a failure before
            ' either object was created.
            If Not IsNothing(SQ_READ_CONF) Then
                SQ_READ_CONF.Close()
            End If
            If Not IsNothing(SQ_CON_CONF) Then
                SQ_CON_CONF.Close()
            End If
        End Try

        'Prepara la stringa dei flag da inviare a LuciApp

        PREPARA_STRINGA_FLAG_PER_LUCIAPP()


    End Sub

    ''' <summary>
    ''' Builds FlagAllarmiTesto, one character position for each alarm number from 1 to 100, from
    ''' the current InvioAllarmeQPIWSAbilitato values. It does not read the _Triangolo flags or the
    ''' threshold.
    ''' </summary>
    Public Sub PREPARA_STRINGA_FLAG_PER_LUCIAPP()
        ' The array runs from 0 to 100. Index 0 is never filled or appended, so position n in the
        ' text always stands for alarm n.
        Dim FlagAllarmi(100) As String

        FlagAllarmiTesto = String.Empty

        ' Every slot defaults to "0", so alarm numbers with no setting still take up one character
        ' each.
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

        ' When each flag is a single digit, the text is exactly 100 characters long. For example,
        ' if only alarms 2 and 54 are set to 1, characters 2 and 54 are "1" and the other 98 are
        ' "0".
        For b = 1 To 100
            FlagAllarmiTesto = FlagAllarmiTesto & FlagAllarmi(b)
        Next


    End Sub

    ''' <summary>
    ''' The globals are overwritten from the form before the SQL is run, so they take the new values
    ''' even when the UPDATE later fails.
    ''' </summary>
    Public Sub REGISTRA_CONFIGURAZIONE_CHKINVIOABILITATO()
        Try
            SQ_CON_CONF = New SQLite.SQLiteConnection(File_DB_CONF)
            SQ_CON_CONF.Open()
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand

            ' These assignments must come before the threshold parse. If that parse throws, the
            ' flags above are already in the globals, but nothing reaches the database.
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
            ' Parsing uses en-US, so the text box must use a dot as the decimal mark, matching how
            ' the loader displays it.
            InvioAllarmeQPIWS_54_SogliaBatteria = Double.Parse(frmNotifiche.txtAllarmeQPIWS_54_SogliaBatteria.Text, New CultureInfo("en-US"))
            InvioAllarmeQPIWSAbilitato(55) = frmNotifiche.chkInvioAllarmeQPIWSAbilitato_55.CheckState
            InvioAllarmeQPIWSAbilitato(99) = frmNotifiche.chkInvioAllarmeQPIWSAbilitato_99.CheckState
            InvioAllarmeQPIWS_EMail = frmNotifiche.chkAllarmeQPIWS_Email.CheckState
            InvioAllarmeQPIWS_Luciapp = frmNotifiche.chkAllarmeQPIWS_Luciapp.CheckState

            ' The address is kept as typed. Trimming happens only when it is sent to the cloud.
            MailNormale = frmNotifiche.txtMailNormale.Text

            SQ_CMD_CONF.CommandText = "UPDATE ALLARME_INVIO SET "

            ' Each flag is turned into text and written unquoted as a numeric column value.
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
            ' The threshold is written as quoted text in en-US form; for example, 11.5 is written
            ' as '11.5'.
            SQ_CMD_CONF.CommandText += "AllarmeQPIWS_54_SogliaBatteria = '" & InvioAllarmeQPIWS_54_SogliaBatteria.ToString(New CultureInfo("en-US")) & "', "
            SQ_CMD_CONF.CommandText += "AllarmeQPIWS_55 = " & InvioAllarmeQPIWSAbilitato(55) & ", "
            SQ_CMD_CONF.CommandText += "AllarmeQPIWS_99 = " & InvioAllarmeQPIWSAbilitato(99) & ", "
            SQ_CMD_CONF.CommandText += "AllarmeQPIWS_EMail = " & InvioAllarmeQPIWS_EMail & ", "
            SQ_CMD_CONF.CommandText += "AllarmeQPIWS_Luciapp = " & InvioAllarmeQPIWS_Luciapp & ", "
            ' Single quotes are doubled, so an apostrophe in the address does not end the SQL
            ' string literal early.
            SQ_CMD_CONF.CommandText += "MailNormale = '" & Replace(MailNormale, "'", "''") & "' "

            ' Only the row with ID 1 is updated, while the loader reads every row in the table.
            SQ_CMD_CONF.CommandText += "WHERE ID = 1"
            SQ_CMD_CONF.ExecuteNonQuery()

        Catch Ex As Exception
            SCS("REGISTRA_CONFIGURAZIONE_CHKINVIOABILITATO - " & Ex.Message)
        Finally
            If Not IsNothing(SQ_CON_CONF) Then
                SQ_CON_CONF.Close()
            End If
        End Try

        ' Runs even when saving failed, so FlagAllarmiTesto always follows the globals that were
        ' just taken from the form.
        PREPARA_STRINGA_FLAG_PER_LUCIAPP()

    End Sub


    Public Sub MODIFICA_STATUS_DI_TUTTI_I_CHECK()


    End Sub

    Public Sub COMMAND_ACCENDI_SPEGNI_TUTTI()


    End Sub

#Region "LuciApp e invii al cloud"

    ''' <summary>
    ''' Notifica a LuciApp (allarmi ON/OFF, test "060"/"061", "998" mail, "999" app). Chiamata anche
    ''' da thread del pool: ogni errore viene loggato e ingoiato. e non usato.
    ''' </summary>
    Public Sub LUCIAPP(Codice As String, Info As String, Messaggio As String, e As EventArgs)
        Try
            ' When there is no internet connection the routine returns without writing anything to
            ' the log.
            If Rete_INTERNET_Disponibile = False Then Exit Sub
            ' Appending "" turns a Nothing value into an empty string before escaping, since
            ' Uri.EscapeDataString rejects null. The cloud reply is logged next to the code.
            SCS("LUCIAPP - " & Codice & " - " & INVIA_AL_CLOUD("luciapp/notifica.php", "&code=" & Codice & "&info=" & Uri.EscapeDataString(Info & "") &
                "&messaggio=" & Uri.EscapeDataString(Messaggio & "") & "&mail=" & Uri.EscapeDataString(Trim(MailNormale)) &
                "&invio_mail=" & InvioAllarmeQPIWS_EMail & "&invio_app=" & InvioAllarmeQPIWS_Luciapp))
        Catch ex As Exception
            SCS("LUCIAPP - " & Codice & " - " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Dati del sistema al cloud; la risposta puo' portare "qtyusers=n".
    ''' </summary>
    Public Sub INVIA_AL_CLOUD_INFO_SISTEMA()
        Try
            ' Returns early, with no log entry, when the cloud is disabled or the network is down;
            ' the other cloud senders below do the same.
            If LuciCloudAbilitato = 0 Or Rete_INTERNET_Disponibile = False Then Exit Sub
            Dim Risposta As String = INVIA_AL_CLOUD("lucicloud/info_sistema.php", "&so=" & Uri.EscapeDataString(SysOperativo) &
                "&framework=" & Uri.EscapeDataString(FrameworkInstallato) & "&ntp=" & Uri.EscapeDataString(NTPflaggato) & "&utc_offset=" & UTC_Offset_TotMin &
                "&timezone=" & Uri.EscapeDataString(TimeZoneStringa) & "&lingua=" & LinguaPerCloud & "&qvfw=" & FirmwareMAIN & "&qvfw2=" & FirmwareSEC)
            ' The value starts just after the 9-character "qtyusers=". For example, "OK
            ' qtyusers=12 fine" gives an InStr of 4, so Mid starts at 13 and returns "12 fine",
            ' which Val turns into 12. Val gives 0 if no digits follow.
            If InStr(Risposta, "qtyusers=") > 0 Then QtyUsers = Val(Mid(Risposta, InStr(Risposta, "qtyusers=") + 9))
            SCS("INVIA_AL_CLOUD_INFO_SISTEMA - " & Risposta)
        Catch ex As Exception
            SCS("INVIA_AL_CLOUD_INFO_SISTEMA - " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Impostazioni di ALLARME_INVIO al cloud, dopo REGISTRA_CONFIGURAZIONE_CHKINVIOABILITATO.
    ''' </summary>
    Public Sub INVIA_AL_CLOUD_CONFIGURAZIONE_CHKINVIOABILITATO()
        Try
            If LuciCloudAbilitato = 0 Or Rete_INTERNET_Disponibile = False Then Exit Sub
            Dim Triangoli As String = ""
            ' Only these five alarms have a _Triangolo flag, the same set the loader reads. Each
            ' one adds a pair such as "&all_6_t=" followed by its flag.
            For Each n In {6, 50, 51, 52, 54}
                Triangoli &= "&all_" & n & "_t=" & InvioAllarmeQPIWSAbilitato_Triangolo(n)
            Next
            ' FlagAllarmiTesto is sent as it stands, so PREPARA_STRINGA_FLAG_PER_LUCIAPP must have
            ' run after the last load or save.
            SCS("INVIA_AL_CLOUD_CONFIGURAZIONE_CHKINVIOABILITATO - " & INVIA_AL_CLOUD("lucicloud/config_chk.php", "&flag=" & FlagAllarmiTesto & Triangoli &
                "&soglia_54=" & InvioAllarmeQPIWS_54_SogliaBatteria.ToString(New CultureInfo("en-US")) & "&invio_mail=" & InvioAllarmeQPIWS_EMail &
                "&invio_app=" & InvioAllarmeQPIWS_Luciapp & "&mail=" & Uri.EscapeDataString(Trim(MailNormale))))
        Catch ex As Exception
            SCS("INVIA_AL_CLOUD_CONFIGURAZIONE_CHKINVIOABILITATO - " & ex.Message)
        End Try
    End Sub

    Public Sub INVIA_AL_CLOUD_CONFIGURAZIONE_WEBNOME_E_LINGUAGGIO()
        Try
            If LuciCloudAbilitato = 0 Or Rete_INTERNET_Disponibile = False Then Exit Sub
            ' The name is trimmed and its spaces become underscores before escaping; for example,
            ' " My Site " is sent as "My_Site".
            SCS("INVIA_AL_CLOUD_CONFIGURAZIONE_WEBNOME_E_LINGUAGGIO - " & INVIA_AL_CLOUD("lucicloud/config_webnome.php",
                "&webnome=" & Uri.EscapeDataString(Replace(Trim(WebNome), " ", "_") & "") & "&lingua=" & LinguaPerCloud))
        Catch ex As Exception
            SCS("INVIA_AL_CLOUD_CONFIGURAZIONE_WEBNOME_E_LINGUAGGIO - " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Come LUCICLOUD: TCP diretto a www.mivobex.example:80, GET con qid, password e versione, poi
    ''' una lettura. Restituisce la risposta su una riga; gli errori vanno al chiamante.
    ''' </summary>
    Private Function INVIA_AL_CLOUD(Pagina As String, Dati As String) As String
        ' The Using block disposes the client on every exit path, including when a write, a read
        ' or the connection throws.
        Using client As New TcpClient("www.mivobex.example", 80)
            ' A Read that waits more than 10 seconds throws, and the calling routine's Catch logs
            ' it.
            client.ReceiveTimeout = 10000
            Dim ns As NetworkStream = client.GetStream()
            ' The request is built by hand, with CRLF line ends and a blank line at the end. The
            ' serial number, the trimmed password and the version number always come before the
            ' caller's parameters, so every page receives them.
            Dim Richiesta As Byte() = System.Text.Encoding.ASCII.GetBytes("GET /" & Pagina & "?qid=" & SerialNumber & "&pwd_inv=" & Trim(LuciCloudPwd) &
                "&ver_num=" & NumeroVersione & Dati & vbCrLf & " HTTP/1.0" & vbCrLf & "User-Agent: " & VersioneCompleta & vbCrLf &
                "Host: www.mivobex.example" & vbCrLf & vbCrLf)
            ns.Write(Richiesta, 0, Richiesta.Length)
            ' In VB the bound is the upper index, so the buffer holds ReceiveBufferSize + 1 bytes.
            Dim Risposta(client.ReceiveBufferSize) As Byte
            ' Only what one Read returns is decoded as ASCII. A closed connection returns 0 bytes
            ' and gives an empty string. CRLFs become spaces, so the reply fits on one log line.
            Return Replace(System.Text.Encoding.ASCII.GetString(Risposta, 0, ns.Read(Risposta, 0, Risposta.Length)), vbCrLf, " ")
        End Using
    End Function

#End Region

End Module
