Imports System.Net.Sockets
Imports Finisar.SQLite

Partial Module Routines


    '##################################################################################
    Public Sub INVIO_5535_MAC()
        '#####################################################################################
        Dim ProgressivoCarattere As Integer
        ' Holds the raw HTTP request text, rebuilt from an empty string on each call.
        Dim CodiceInizioMessaggio As String

        ' Both the local and the internet flags must be true. If either is false, End terminates
        ' the whole application before any connection is tried.
        If Variabili.Rete_LOCALE_Disponibile = False Or Variabili.Rete_INTERNET_Disponibile = False Then
            SCS("Errore rete check 1")
            End
        End If
        Dim myTcpClient As TcpClient = New TcpClient()
        Dim hostName As String = "www.cloud-host.example"
        Dim port As Integer = 80
        Try
            ' A failed connect (name lookup or refused connection) also terminates the application
            ' rather than returning to the caller.
            myTcpClient.Connect(hostName, port)
        Catch ex As Exception
            SCS("Errore rete check 2")
            End
        End Try

        Try
            Dim stream As NetworkStream = myTcpClient.GetStream()
            CodiceInizioMessaggio = ""
            ' The request is assembled piece by piece and the query values are appended as they
            ' are, with no URL encoding. They must not contain spaces, '&' or other characters
            ' that would split the query.
            CodiceInizioMessaggio = CodiceInizioMessaggio + "GET "
            CodiceInizioMessaggio = CodiceInizioMessaggio + "/"
            CodiceInizioMessaggio = CodiceInizioMessaggio + "devicecloud"
            CodiceInizioMessaggio = CodiceInizioMessaggio + "/"
            CodiceInizioMessaggio = CodiceInizioMessaggio + "5535.php?"
            CodiceInizioMessaggio = CodiceInizioMessaggio + "qid=" + Variabili.SerialNumber
            CodiceInizioMessaggio = CodiceInizioMessaggio + "&pwd_inv=" + Trim(Variabili.LuciCloudPwd)
            CodiceInizioMessaggio = CodiceInizioMessaggio + "&ver_num=" + Variabili.NumeroVersione
            CodiceInizioMessaggio = CodiceInizioMessaggio + "&string_check=" + Variabili.Stringa5535DaInviare_MAC
            CodiceInizioMessaggio = CodiceInizioMessaggio + "&adessoper5535=" + Variabili.AdessoQUIPer5535
            CodiceInizioMessaggio = CodiceInizioMessaggio + vbCrLf
            CodiceInizioMessaggio = CodiceInizioMessaggio + " HTTP/1.0" + vbCrLf
            CodiceInizioMessaggio = CodiceInizioMessaggio + "User-Agent: " + Variabili.VersioneCompleta + vbCrLf
            CodiceInizioMessaggio = CodiceInizioMessaggio + "Host: " + hostName + vbCrLf
            CodiceInizioMessaggio = CodiceInizioMessaggio + vbCrLf
            ' ASCII encoding replaces any non-ASCII character in the values with '?'.
            Dim pulito As [Byte]() = System.Text.Encoding.ASCII.GetBytes(CodiceInizioMessaggio)
            If stream.CanWrite Then
                stream.Write(pulito, 0, pulito.Length)
            Else
                SCS("Errore rete check 3")
                End
            End If
        Catch ex As Exception
            ' Any failure while sending ends the program as well; only the later read-and-decode
            ' stage may fail without terminating.
            SCS("Errore rete check 4")
            End
        End Try

        Try
            Dim stream As NetworkStream = myTcpClient.GetStream()
            ' A VB array bound is the upper index, so the buffer holds ReceiveBufferSize + 1
            ' bytes. One Read stores what has arrived so far, and unused bytes stay zero, becoming
            ' NUL characters in the decoded string.
            Dim received5535 As [Byte]() = New [Byte](myTcpClient.ReceiveBufferSize) {}
            stream.Read(received5535, 0, myTcpClient.ReceiveBufferSize)
            Dim TuttaStringaRicevuta5535 As String = System.Text.Encoding.ASCII.GetString(received5535)
            Dim StringaOCHECk5535 As String = TuttaStringaRicevuta5535
            Dim StringaAllungata5535 As String = ""
            ' InStr is 1-based, so when the first '/' is at 1-based position p (zero-based p-1),
            ' Substring(p + 5, 12) takes the 12 characters that start six positions after that
            ' slash. A reply too short for this makes Substring throw, and the exception lands in
            ' the final Catch.
            Dim ProsimaPos5535 As Integer = InStr(StringaOCHECk5535, "/")
            If ProsimaPos5535 > 0 Then
                StringaAllungata5535 = StringaOCHECk5535.Substring(ProsimaPos5535 + 5, 12)
            Else
                ' When the reply has no '/', a fixed 12-letter placeholder still goes through the
                ' decoding and comparison below.
                StringaAllungata5535 = "AAAAAAAAAAAA"
                SCS("uscita rete check / 22")
            End If
            Dim StringaChiaro5535 As String = ""
            Dim StringaADue5535 As String = ""
            Dim StringaKey5535 As String = ""

            Dim CharNumerico5535 As Integer = 0
            ' Reverses a per-position shift. Each of the 12 characters is lowered by the digit at
            ' the same position of Key5535, with letters wrapping within A–Z and digits within
            ' 0–9. Key5535 needs at least 12 characters that CDbl can convert, otherwise the error
            ' goes to the final Catch. Example: 'C' (67) with key digit 5 gives 62, below 65, so
            ' +26 = 88 ('X'); '3' (51) with key digit 7 gives 44, so +10 = 54 ('6').
            For ProgressivoCarattere = 0 To 11
                StringaADue5535 = StringaAllungata5535.Substring(ProgressivoCarattere, 1)
                StringaKey5535 = Variabili.Key5535.Substring(ProgressivoCarattere, 1)
                CharNumerico5535 = (Asc(StringaADue5535) - CDbl(StringaKey5535))
                If Not IsNumeric(StringaADue5535) And CharNumerico5535 < 65 Then CharNumerico5535 += 26
                If IsNumeric(StringaADue5535) And CharNumerico5535 < 48 Then CharNumerico5535 += 10
                StringaChiaro5535 += Chr(CharNumerico5535)
            Next
            ' Only two decoded words are recognized. Any other result, including noise from a
            ' malformed reply, falls into the Else branch and counts as negative.
            If StringaChiaro5535 = "INCOLLAREPUO" Then
                ' On success the next check is scheduled Hour × Second minutes ahead, or 60
                ' minutes when that product is zero (hour 0 or second 0). Example: at 14:20:07 the
                ' delay is 98 minutes, so Ch5535 = 15 and Cm5535 = 58. Only hour and minute are
                ' kept, and the minute is shown without zero padding.
                Dim DeltaTempo As Integer = Now.Hour * Now.Second
                If DeltaTempo = 0 Then DeltaTempo = 60
                Dim TempoPER5535Concorde As Date = Now.AddMinutes(DeltaTempo)
                Variabili.Ch5535 = TempoPER5535Concorde.Hour
                Variabili.Cm5535 = TempoPER5535Concorde.Minute
                frmMain.btnCesare.Text = "Prox alle " + CStr(Variabili.Ch5535) + ":" + CStr(Variabili.Cm5535)
                frmMain.lblCesare.Text = "Prox alle " + CStr(Variabili.Ch5535) + ":" + CStr(Variabili.Cm5535)
                ' A positive reply clears the count of consecutive negative replies and sets the
                ' indicator colour to green.
                Variabili.RispostaNegativa_5535 = 0
                Variabili.pctCesare_COLORE = Variabili.VerdeChiaro
                CANCELLO_FILE_COCOMERO5()
            ElseIf StringaChiaro5535 = "DEVITAGLIARE" Then
                ' The negative counter only grows here and in the Else branch, and only a positive
                ' reply resets it. It therefore counts consecutive failures across calls.
                Variabili.RispostaNegativa_5535 += 1
                Variabili.pctCesare_COLORE = Variabili.Giallo
                ' The retry delay is the current second taken as minutes (1 to 59), with 0
                ' replaced by 1.
                Dim DeltaTempo As Integer = Now.Second
                If DeltaTempo = 0 Then DeltaTempo = 1
                Dim TempoPER5535Concorde As Date = Now.AddMinutes(DeltaTempo)
                Variabili.Ch5535 = TempoPER5535Concorde.Hour
                Variabili.Cm5535 = TempoPER5535Concorde.Minute
                ' The text shows the counter plus one, the number of the coming attempt.
                frmMain.btnCesare.Text = "C" + (Variabili.RispostaNegativa_5535 + 1).ToString + " >> " + CStr(Variabili.Ch5535) + ":" + CStr(Variabili.Cm5535)
                frmMain.lblCesare.Text = "C" + (Variabili.RispostaNegativa_5535 + 1).ToString + " >> " + CStr(Variabili.Ch5535) + ":" + CStr(Variabili.Cm5535)
                CONTROLLO_ESISTENZA_FILE_COCOMERO5()
                ' This test runs before the >= 3 test. At 100 or more the program ends without
                ' calling SCRIVO_FILE_COCOMERO5. Below 100, reaching 3 writes that file and then
                ' ends.
                If Variabili.RispostaNegativa_5535 >= 100 Then
                    SCS("uscita rete check Z 5 maggiore di 100")
                    Variabili.pctCesare_COLORE = Variabili.Rosso
                    End
                End If
                If Variabili.RispostaNegativa_5535 >= 3 Then
                    SCS("uscita rete check N 5 maggiore di 3")
                    Variabili.pctCesare_COLORE = Variabili.Rosso
                    SCRIVO_FILE_COCOMERO5()
                    End
                End If
            Else
                ' An unrecognized reply is counted like the second word but without the file
                ' existence check. The program ends once three consecutive negatives are reached.
                Variabili.RispostaNegativa_5535 += 1
                Variabili.pctCesare_COLORE = Variabili.Giallo
                Dim DeltaTempo As Integer = Now.Second
                If DeltaTempo = 0 Then DeltaTempo = 1
                Dim TempoPER5535Concorde As Date = Now.AddMinutes(DeltaTempo)
                Variabili.Ch5535 = TempoPER5535Concorde.Hour
                Variabili.Cm5535 = TempoPER5535Concorde.Minute
                frmMain.btnCesare.Text = "C" + (Variabili.RispostaNegativa_5535 + 1).ToString + " >> " + CStr(Variabili.Ch5535) + ":" + CStr(Variabili.Cm5535)
                frmMain.lblCesare.Text = "C" + (Variabili.RispostaNegativa_5535 + 1).ToString + " >> " + CStr(Variabili.Ch5535) + ":" + CStr(Variabili.Cm5535)
                If Variabili.RispostaNegativa_5535 >= 3 Then
                    SCS("uscita rete check E 5 maggiore di 3")
                    Variabili.pctCesare_COLORE = Variabili.Rosso
                    SCRIVO_FILE_COCOMERO5()
                    End
                End If
            End If
        Catch ex As Exception
            ' A read or decode failure is only logged. Unlike the earlier stages the method
            ' returns normally, leaving the counter, colour and schedule unchanged.
            SCS("Errore rete check 6")
        End Try
    End Sub

    '##################################################################################
    Public Sub INVIO_5535_ALL()
        '#####################################################################################
        Dim ProgressivoCarattere As Integer
        Dim CodiceInizioMessaggio As String

        If Variabili.Rete_LOCALE_Disponibile = False Or Variabili.Rete_INTERNET_Disponibile = False Then
            SCS("Errore rete check 1")
            End
        End If
        Dim myTcpClient As TcpClient = New TcpClient()
        Dim hostName As String = "www.cloud-host.example"
        Dim port As Integer = 80
        Try
            myTcpClient.Connect(hostName, port)
        Catch ex As Exception
            SCS("Errore rete check 2")
            End
        End Try

        Try
            Dim stream As NetworkStream = myTcpClient.GetStream()
            CodiceInizioMessaggio = ""
            CodiceInizioMessaggio = CodiceInizioMessaggio + "GET "
            CodiceInizioMessaggio = CodiceInizioMessaggio + "/"
            CodiceInizioMessaggio = CodiceInizioMessaggio + "devicecloud"
            CodiceInizioMessaggio = CodiceInizioMessaggio + "/"
            ' Same exchange as INVIO_5535_MAC, but against 5535_ALL.php and with a second check
            ' value, string_check_2, taken from Stringa5535DaInviare_MB.
            CodiceInizioMessaggio = CodiceInizioMessaggio + "5535_ALL.php?"
            CodiceInizioMessaggio = CodiceInizioMessaggio + "qid=" + Variabili.SerialNumber
            CodiceInizioMessaggio = CodiceInizioMessaggio + "&pwd_inv=" + Trim(Variabili.LuciCloudPwd)
            CodiceInizioMessaggio = CodiceInizioMessaggio + "&ver_num=" + Variabili.NumeroVersione
            CodiceInizioMessaggio = CodiceInizioMessaggio + "&string_check=" + Variabili.Stringa5535DaInviare_MAC
            CodiceInizioMessaggio = CodiceInizioMessaggio + "&string_check_2=" + Variabili.Stringa5535DaInviare_MB
            CodiceInizioMessaggio = CodiceInizioMessaggio + "&adessoper5535=" + Variabili.AdessoQUIPer5535
            CodiceInizioMessaggio = CodiceInizioMessaggio + vbCrLf
            CodiceInizioMessaggio = CodiceInizioMessaggio + " HTTP/1.0" + vbCrLf
            CodiceInizioMessaggio = CodiceInizioMessaggio + "User-Agent: " + Variabili.VersioneCompleta + vbCrLf
            CodiceInizioMessaggio = CodiceInizioMessaggio + "Host: " + hostName + vbCrLf
            CodiceInizioMessaggio = CodiceInizioMessaggio + vbCrLf
            Dim pulito As [Byte]() = System.Text.Encoding.ASCII.GetBytes(CodiceInizioMessaggio)
            If stream.CanWrite Then
                stream.Write(pulito, 0, pulito.Length)
            Else
                SCS("Errore rete check 3")
                End
            End If
        Catch ex As Exception
            SCS("Errore rete check 4")
            End
        End Try

        Try
            Dim stream As NetworkStream = myTcpClient.GetStream()
            Dim received5535 As [Byte]() = New [Byte](myTcpClient.ReceiveBufferSize) {}
            stream.Read(received5535, 0, myTcpClient.ReceiveBufferSize)
            Dim TuttaStringaRicevuta5535 As String = System.Text.Encoding.ASCII.GetString(received5535)
            Dim StringaOCHECk5535 As String = TuttaStringaRicevuta5535
            Dim StringaAllungata5535 As String = ""
            Dim ProsimaPos5535 As Integer = InStr(StringaOCHECk5535, "/")
            If ProsimaPos5535 > 0 Then
                ' Uses the same offset rule as the MAC variant: 12 characters starting six
                ' positions after the first '/'.
                StringaAllungata5535 = StringaOCHECk5535.Substring(ProsimaPos5535 + 5, 12)
            Else
                StringaAllungata5535 = "AAAAAAAAAAAA"
                SCS("uscita rete check / 22")
            End If
            Dim StringaChiaro5535 As String = ""
            Dim StringaADue5535 As String = ""
            Dim StringaKey5535 As String = ""

            Dim CharNumerico5535 As Integer = 0
            ' Uses the same key-shift decoding as INVIO_5535_MAC, so Key5535 has the same length
            ' and digit requirements.
            For ProgressivoCarattere = 0 To 11
                StringaADue5535 = StringaAllungata5535.Substring(ProgressivoCarattere, 1)
                StringaKey5535 = Variabili.Key5535.Substring(ProgressivoCarattere, 1)
                CharNumerico5535 = (Asc(StringaADue5535) - CDbl(StringaKey5535))
                If Not IsNumeric(StringaADue5535) And CharNumerico5535 < 65 Then CharNumerico5535 += 26
                If IsNumeric(StringaADue5535) And CharNumerico5535 < 48 Then CharNumerico5535 += 10
                StringaChiaro5535 += Chr(CharNumerico5535)
            Next
            ' Unlike the MAC variant, no branch here deletes, checks or writes any file.
            If StringaChiaro5535 = "INCOLLAREPUO" Then
                Dim DeltaTempo As Integer = Now.Hour * Now.Second
                If DeltaTempo = 0 Then DeltaTempo = 60
                Dim TempoPER5535Concorde As Date = Now.AddMinutes(DeltaTempo)
                Variabili.Ch5535 = TempoPER5535Concorde.Hour
                Variabili.Cm5535 = TempoPER5535Concorde.Minute
                frmMain.btnCesare.Text = "Prox alle " + CStr(Variabili.Ch5535) + ":" + CStr(Variabili.Cm5535)
                frmMain.lblCesare.Text = "Prox alle " + CStr(Variabili.Ch5535) + ":" + CStr(Variabili.Cm5535)
                Variabili.RispostaNegativa_5535 = 0
                Variabili.pctCesare_COLORE = Variabili.VerdeChiaro
            ElseIf StringaChiaro5535 = "DEVITAGLIARE" Then
                Variabili.RispostaNegativa_5535 += 1
                Variabili.pctCesare_COLORE = Variabili.Giallo
                Dim DeltaTempo As Integer = Now.Second
                If DeltaTempo = 0 Then DeltaTempo = 1
                Dim TempoPER5535Concorde As Date = Now.AddMinutes(DeltaTempo)
                Variabili.Ch5535 = TempoPER5535Concorde.Hour
                Variabili.Cm5535 = TempoPER5535Concorde.Minute
                frmMain.btnCesare.Text = "C" + (Variabili.RispostaNegativa_5535 + 1).ToString + " >> " + CStr(Variabili.Ch5535) + ":" + CStr(Variabili.Cm5535)
                frmMain.lblCesare.Text = "C" + (Variabili.RispostaNegativa_5535 + 1).ToString + " >> " + CStr(Variabili.Ch5535) + ":" + CStr(Variabili.Cm5535)
                ' Only the >= 3 limit applies here, so three consecutive negative replies end the
                ' program.
                If Variabili.RispostaNegativa_5535 >= 3 Then
                    SCS("uscita rete check N 5 maggiore di 3")
                    Variabili.pctCesare_COLORE = Variabili.Rosso
                    End
                End If
            Else
                Variabili.RispostaNegativa_5535 += 1
                Variabili.pctCesare_COLORE = Variabili.Giallo
                Dim DeltaTempo As Integer = Now.Second
                If DeltaTempo = 0 Then DeltaTempo = 1
                Dim TempoPER5535Concorde As Date = Now.AddMinutes(DeltaTempo)
                Variabili.Ch5535 = TempoPER5535Concorde.Hour
                Variabili.Cm5535 = TempoPER5535Concorde.Minute
                frmMain.btnCesare.Text = "C" + (Variabili.RispostaNegativa_5535 + 1).ToString + " >> " + CStr(Variabili.Ch5535) + ":" + CStr(Variabili.Cm5535)
                frmMain.lblCesare.Text = "C" + (Variabili.RispostaNegativa_5535 + 1).ToString + " >> " + CStr(Variabili.Ch5535) + ":" + CStr(Variabili.Cm5535)
                If Variabili.RispostaNegativa_5535 >= 3 Then
                    SCS("uscita rete check E 5 maggiore di 3")
                    Variabili.pctCesare_COLORE = Variabili.Rosso
                    End
                End If
            End If
        Catch ex As Exception
            SCS("Errore rete check 6")
        End Try
    End Sub
    ''' <summary>
    ''' Encodes each character as a three-digit number: its character code plus the code of the
    ''' letter at the same position in a repeating "ABCDEFGHIL" key. Results are appended to
    ''' Variabili.StringaViatorDisplayCryptataDaInviare, which is never cleared here, so the caller
    ''' must reset it before encoding a new string.
    ''' </summary>
    Public Sub CESARE_VIATOR_DISPLAY_CRYPT(StringaViatorDaInviare_A As String)
        Dim RotoloAbecedario As String
        Dim ProgressivoCodice As Integer = 1
        Dim StringaValoreChar2 As Integer
        Dim StringaValoreChar1 As Integer
        Dim SommaCarattere As Integer
        Dim StringaRitornoCripto As String
        ' The loop runs 40 times, giving a 400-character key. An input longer than 400 characters
        ' makes Substring throw, and nothing here catches it.
        Do While ProgressivoCodice < 41
            RotoloAbecedario = RotoloAbecedario + "ABCDEFGHIL"
            ProgressivoCodice += 1
        Loop
        For J% = 0 To StringaViatorDaInviare_A.Length - 1
            StringaValoreChar2 = Asc(StringaViatorDaInviare_A.Substring(J, 1))
            StringaValoreChar1 = Asc(RotoloAbecedario.Substring(J, 1))
            SommaCarattere = (StringaValoreChar2 + StringaValoreChar1)
            ' Str puts a leading space before positive numbers, which Trim removes. Sums below 100
            ' get a leading zero, so every sum below 1000 takes exactly three digits. Example: a
            ' space (32) at position 0 plus 'A' (65) gives 97, written "097"; 'A' at position 1
            ' plus 'B' (66) gives "131".
            StringaRitornoCripto = Trim(Str(SommaCarattere))
            If SommaCarattere < 100 Then StringaRitornoCripto = "0" + StringaRitornoCripto
            Variabili.StringaViatorDisplayCryptataDaInviare += StringaRitornoCripto
        Next
        Debug.Print(Variabili.StringaViatorDisplayCryptataDaInviare)
    End Sub
    Public Sub BACKUP_DBASE()
        ' A backup runs only when BackUpAbilitato is exactly 1 and the backup path is longer than
        ' one character.
        If Variabili.BackUpAbilitato <> 1 Then
            Exit Sub
        End If
        Try
            If Not Variabili.BackUpPath.Length > 1 Then
                SCS("cartella di backup " + Variabili.BackUpPath + " non valida - backup non effettuato")
                Exit Sub
            End If
            Dim GiornodellaSettimana As String
            Dim DataOggi As New Date
            DataOggi = Date.Now
            ' The target folder is named after yesterday's abbreviated weekday in the culture
            ' named by LinguaPerBackUp, so there is one folder per weekday, reused a week later.
            ' Example: with "en-US", a run on a Tuesday writes into ...\mivobex_backup\Mon. An
            ' unknown culture name throws and is logged by the Catch.
            DataOggi = DataOggi.AddDays(-1)
            GiornodellaSettimana = DataOggi.ToString("ddd", New System.Globalization.CultureInfo(Variabili.LinguaPerBackUp))
            Dim FolderDbase As String
            Dim FileDbaseTemp1 As String
            Dim FolderDbaseTemp1 As String
            Dim FolderDbaseTemp2 As String
            Dim FolderDbaseDestination As String
            FolderDbase = Variabili.FolderDb
            FileDbaseTemp1 = Variabili.FileDbMivobex_CONF
            FolderDbaseTemp1 = Variabili.BackUpPath + "\mivobex_backup\" + GiornodellaSettimana + "\" + Variabili.FileDbMivobex_CONF
            FolderDbaseTemp2 = Variabili.BackUpPath + "\mivobex_backup\" + GiornodellaSettimana + "\" + Variabili.FileDbMivobex_DATI
            FolderDbaseDestination = Variabili.BackUpPath + "\mivobex_backup\" + GiornodellaSettimana
            ' CreateDirectory also creates missing parent folders and does nothing if the folder
            ' exists. The two CopyFile calls overwrite any copies already in that weekday folder.
            My.Computer.FileSystem.CreateDirectory(FolderDbaseDestination)
            My.Computer.FileSystem.CopyFile(Variabili.FileDbMivobex_CONF_ConPath, FolderDbaseTemp1, True)
            My.Computer.FileSystem.CopyFile(Variabili.FileDbMivobex_DATI_ConPath, FolderDbaseTemp2, True)
            SCS("backup -" + GiornodellaSettimana.ToUpper + "- effettuato nella cartella " + Variabili.BackUpPath)
        Catch ex As Exception
            ' Failures are logged and swallowed, and the program keeps running.
            SCS("ERRORE BACKUP " + ex.Message)
        End Try
    End Sub
    Public Sub COMPRIMO_IN_ZIP()
    End Sub
    Public Sub CONTROLLO_PRESENZA_FILES_DI_SUPPORTO()
        ' The counter is reset so each call counts from zero. Every missing file gets its own
        ' message before the program decides whether to exit.
        Variabili.FilesDiSupporto_NON_Presenti = 0
        ' Each file is looked for only in the executable's startup folder.
        If My.Computer.FileSystem.FileExists(Windows.Forms.Application.StartupPath + "\Microsoft.VisualBasic.PowerPacks.dll") = False Then
            Variabili.FilesDiSupporto_NON_Presenti += 1
            MsgBox("file mancante Microsoft.VisualBasic.PowerPacks.dll")
        End If
        If My.Computer.FileSystem.FileExists(Windows.Forms.Application.StartupPath + "\SQLite.NET.dll") = False Then
            Variabili.FilesDiSupporto_NON_Presenti += 1
            MsgBox("file mancante SQLite.NET.dll")
        End If
        If My.Computer.FileSystem.FileExists(Windows.Forms.Application.StartupPath + "\sqlite3.dll") = False Then
            Variabili.FilesDiSupporto_NON_Presenti += 1
            MsgBox("file mancante sqlite3.dll")
        End If
        If My.Computer.FileSystem.FileExists(Windows.Forms.Application.StartupPath + "\System.Data.SQLite.DLL") = False Then
            Variabili.FilesDiSupporto_NON_Presenti += 1
            MsgBox("file mancante System.Data.SQLite.DLL")
        End If
        ' If any file is missing, the summary text EticMain(69) is shown and the application ends.
        If Variabili.FilesDiSupporto_NON_Presenti > 0 Then
            MsgBox(Variabili.EticMain(69), MsgBoxStyle.OkOnly, Variabili.VersioneCompleta)
            End

        End If
    End Sub
    Public Sub REGISTRA_CONFIGURAZIONE_POSIZIONE_FORM()
        Try
            ' Opens a fresh connection into the shared Variabili fields, replacing any connection
            ' and command objects stored there before.
            Variabili.SQ_CON_CONF = New SQLiteConnection(Variabili.File_DB_CONF)
            Variabili.SQ_CON_CONF.Open()
            Variabili.SQ_CMD_CONF = Variabili.SQ_CON_CONF.CreateCommand()
            ' The UPDATE targets only the row with ID 1; if that row does not exist, nothing
            ' changes and no error is raised. Positions are written as integer text, so negative
            ' coordinates (for example -120 for a form on a monitor left of the primary one) still
            ' form valid SQL.
            Variabili.SQ_CMD_CONF.CommandText = "UPDATE CONF Set "
            Variabili.SQ_CMD_CONF.CommandText += "FormTop = " + frmMain.Top.ToString + ", "
            Variabili.SQ_CMD_CONF.CommandText += "FormLeft = " + frmMain.Left.ToString + ", "
            Variabili.SQ_CMD_CONF.CommandText += "FormTopProCon = " + frmProCon.Top.ToString + ", "
            Variabili.SQ_CMD_CONF.CommandText += "FormLeftProCon = " + frmProCon.Left.ToString + ", "
            Variabili.SQ_CMD_CONF.CommandText += "FormTopGraDin = " + frmGraDin.Top.ToString + ", "
            Variabili.SQ_CMD_CONF.CommandText += "FormLeftGraDin = " + frmGraDin.Left.ToString + ", "
            Variabili.SQ_CMD_CONF.CommandText += "FormTopBMV = " + frmBMV702.Top.ToString + ", "
            Variabili.SQ_CMD_CONF.CommandText += "FormLeftBMV = " + frmBMV702.Left.ToString + ", "
            Variabili.SQ_CMD_CONF.CommandText += "FormTopPYLONTECH = " + frmPYLONTECH.Top.ToString + ", "
            Variabili.SQ_CMD_CONF.CommandText += "FormLeftPYLONTECH = " + frmPYLONTECH.Left.ToString + " "
            Variabili.SQ_CMD_CONF.CommandText += "WHERE ID = 1"
            Debug.Print("posizione form - " + Variabili.SQ_CMD_CONF.CommandText)
            Variabili.SQ_CMD_CONF.ExecuteNonQuery()
            Debug.Print("registrata posizione form")
            ' The in-memory copies are updated only after ExecuteNonQuery succeeds. On an
            ' exception they keep their previous values.
            Variabili.FormLeft = frmMain.Left
            Variabili.FormTop = frmMain.Top
            Variabili.FormLeftProCon = frmProCon.Left
            Variabili.FormTopProCon = frmProCon.Top
            Variabili.FormLeftGraDin = frmGraDin.Left
            Variabili.FormTopGraDin = frmGraDin.Top
            Variabili.FormLeftBMV = frmBMV702.Left
            Variabili.FormTopBMV = frmBMV702.Top
            Variabili.FormLeftPYLONTECH = frmPYLONTECH.Left
            Variabili.FormTopPYLONTECH = frmPYLONTECH.Top
        Catch ex As Exception
            SCS("REGISTRA_CONFIGURAZIONE_POSIZIONE_FORM " + ex.Message)
        Finally
            ' The connection is closed in every case, including when Open failed; the command
            ' object stays stored in Variabili.
            If Not IsNothing(Variabili.SQ_CON_CONF) Then Variabili.SQ_CON_CONF.Close()
        End Try
    End Sub


End Module
