Option Explicit On

Imports System.Globalization
Imports System.Management
Imports System.Net.NetworkInformation
Imports System.Net.Sockets

Partial Module Routines

    ''' <summary>
    ''' Builds a one-time check string from the first network adapter's physical address. The
    ''' address is shifted digit by digit with a key derived from the current time, then wrapped in
    ''' random letters. It sets the module-level AdessoQUIPer5535, Key5535 and
    ''' Stringa5535DaInviare_MAC. It follows the same steps as CESARE_MB and CESARE_HD, so a change
    ''' to the key or shift rule has to be made in all three.
    ''' </summary>
    Public Sub CESARE_MAC()

        Dim TOM9_Value As Integer = 0

        frmCloud.rct5535.Text = String.Empty

        ' The en-US culture keeps the layout fixed, so the year sits at positions 0-3 and month,
        ' day, hour, minute and second at 5, 8, 11, 14 and 17. The Substring calls below depend on
        ' those offsets.
        AdessoQUIPer5535 = Format(DateTime.Now.ToString("yyyy-MM-dd_HH_mm_ss", New CultureInfo("en-US")), "")
        TOM9_Value = CInt(AdessoQUIPer5535.Substring(17, 2))

        Dim AAAA As Integer = 0
        Dim MM As Integer = 0
        Dim GG As Integer = 0
        Dim [Or] As Integer = 0
        Dim MI As Integer = 0
        Dim SS As Integer = 0

        Dim SommaEur As Long = 0

        AAAA = CInt(AdessoQUIPer5535.Substring(0, 4))
        MM = CInt(AdessoQUIPer5535.Substring(5, 2))
        GG = CInt(AdessoQUIPer5535.Substring(8, 2))
        [Or] = CInt(AdessoQUIPer5535.Substring(11, 2))
        MI = CInt(AdessoQUIPer5535.Substring(14, 2))
        SS = CInt(AdessoQUIPer5535.Substring(17, 2))

        ' The six time fields are added and multiplied by 441; fields adding up to 2100 give
        ' 926100. The same timestamp text is kept in AdessoQUIPer5535, so the other side can
        ' rebuild this sum.
        SommaEur = ((AAAA + MM + GG + [Or] + MI + SS) * 441)

        Dim adapters As NetworkInterface() = NetworkInterface.GetAllNetworkInterfaces()
        ' Only the first adapter returned is used. Its address text must have at least 12
        ' characters, because the loop below reads positions 0 to 11.
        Dim CHIAVE_MAC As String = adapters(0).GetPhysicalAddress().ToString


        For Each adapter As NetworkInterface In NetworkInterface.GetAllNetworkInterfaces()
            Debug.Print(String.Format("The MAC address of {0} is{1}{2}", adapter.Description, Environment.NewLine, adapter.GetPhysicalAddress()) & vbCrLf)
        Next

        Dim CHIAVE_5535 As String
        CHIAVE_5535 = ""

        Key5535 = ""

        ' The seconds field alone chooses which 12-digit constant is used, in blocks of about ten
        ' seconds.
        Select Case TOM9_Value
            Case 0 To 10 : CHIAVE_5535 = "486965844735"
            Case 11 To 20 : CHIAVE_5535 = "987765844554"
            Case 21 To 30 : CHIAVE_5535 = "999964444525"
            Case 31 To 40 : CHIAVE_5535 = "776665844555"
            Case 41 To 50 : CHIAVE_5535 = "876647688522"
            Case 51 To 59 : CHIAVE_5535 = "976647132277"
            Case Else : CHIAVE_5535 = "486445542235"
        End Select

        ' Every constant is a 12-digit number, and the time sum stays far below one million. LSum
        ' therefore keeps 12 digits, which matches the 12 key positions read below.
        Dim LSum As Long = CLng(CHIAVE_5535) - SommaEur

        Key5535 = LSum.ToString

        Dim CESARIZZATA As String
        CESARIZZATA = ""

        Dim quale_posK As Integer
        quale_posK = 0

        Dim car As String
        car = ""
        Dim SK As String
        SK = ""
        Dim numK As Integer
        numK = 0

        Dim posSerial As Integer

        ' Each character is advanced by the key digit at the same position. Digits wrap inside
        ' 0-9: "7" (55) plus 5 gives 60, which is above 57, so it becomes 50, "2". Letters are not
        ' wrapped: "B" (66) plus 3 gives "E".
        For posSerial = 0 To 11

            car = CHIAVE_MAC.Substring(posSerial, 1)
            SK = Key5535.Substring(quale_posK, 1)

            quale_posK = quale_posK + 1

            ' SK is a one-character string, and the late-bound addition turns it into its digit
            ' value 0-9 before the result is stored in the Integer.
            numK = Asc(car) + SK
            If IsNumeric(car) = True And numK > 90 Then numK = numK - 26
            If IsNumeric(car) = True And numK > 57 Then numK = numK - 10

            CESARIZZATA = CESARIZZATA & Chr(numK)

        Next

        Dim ANTEPOSTO_R As String
        Dim POSTEPOSTO_R As String

        ANTEPOSTO_R = ""
        POSTEPOSTO_R = ""

        Dim rnd As Random

        Dim rndnum As Integer

        rnd = New Random

        ' rnd.Next(65, 90) excludes 90, so each pad letter is one of A to Y. Five letters go on
        ' each side, so the result is always 10 characters longer than the shifted text.
        For rndnum = 0 To 4

            ANTEPOSTO_R = ANTEPOSTO_R & Chr(rnd.Next(65, 90))
            POSTEPOSTO_R = POSTEPOSTO_R & Chr(rnd.Next(65, 90))

        Next

        ' Layout is 5 random letters, then the shifted serial, then 5 random letters.
        Stringa5535DaInviare_MAC = ANTEPOSTO_R & CESARIZZATA & POSTEPOSTO_R

    End Sub

    ''' <summary>
    ''' Builds the same kind of check string as CESARE_MAC, but from the motherboard serial read by
    ''' TROVA_NUMERO_SCHEDA_MADRE. The result goes into Stringa5535DaInviare_MB.
    ''' </summary>
    Public Sub CESARE_MB()

        Dim TOM9_Value As Integer = 0

        frmCloud.rct5535.Text = String.Empty

        AdessoQUIPer5535 = Format(DateTime.Now.ToString("yyyy-MM-dd_HH_mm_ss", New CultureInfo("en-US")), "")
        TOM9_Value = CInt(AdessoQUIPer5535.Substring(17, 2))

        Dim AAAA As Integer = 0
        Dim MM As Integer = 0
        Dim GG As Integer = 0
        Dim [Or] As Integer = 0
        Dim MI As Integer = 0
        Dim SS As Integer = 0

        Dim SommaEur As Long = 0

        AAAA = CInt(AdessoQUIPer5535.Substring(0, 4))
        MM = CInt(AdessoQUIPer5535.Substring(5, 2))
        GG = CInt(AdessoQUIPer5535.Substring(8, 2))
        [Or] = CInt(AdessoQUIPer5535.Substring(11, 2))
        MI = CInt(AdessoQUIPer5535.Substring(14, 2))
        SS = CInt(AdessoQUIPer5535.Substring(17, 2))

        SommaEur = ((AAAA + MM + GG + [Or] + MI + SS) * 441)

        TROVA_NUMERO_SCHEDA_MADRE()

        ' Only the text after the first 12 characters is kept. The serial must be at least 12
        ' characters long, or Substring throws, which also happens if the WMI read failed and the
        ' value stayed empty.
        NumeroSerialeMB = NumeroSerialeMB.Substring(12)

        Dim CHIAVE_5535 As String
        CHIAVE_5535 = ""

        Key5535 = ""

        Select Case TOM9_Value
            Case 0 To 10 : CHIAVE_5535 = "486965844735"
            Case 11 To 20 : CHIAVE_5535 = "987765844554"
            Case 21 To 30 : CHIAVE_5535 = "999964444525"
            Case 31 To 40 : CHIAVE_5535 = "776665844555"
            Case 41 To 50 : CHIAVE_5535 = "876647688522"
            Case 51 To 59 : CHIAVE_5535 = "976647132277"
            Case Else : CHIAVE_5535 = "486445542235"
        End Select


        Dim LSum As Long = CLng(CHIAVE_5535) - SommaEur

        Key5535 = LSum.ToString

        Dim CESARIZZATA As String
        CESARIZZATA = ""

        Dim quale_posK As Integer
        quale_posK = 0

        Dim car As String
        car = ""
        Dim SK As String
        SK = ""
        Dim numK As Integer
        numK = 0

        Dim posSerial As Integer

        ' Each remaining character uses one of the 12 key digits. A remainder longer than 12
        ' characters would run past the end of Key5535.
        For posSerial = 0 To NumeroSerialeMB.Length - 1

            car = NumeroSerialeMB.Substring(posSerial, 1)
            SK = Key5535.Substring(quale_posK, 1)

            quale_posK = quale_posK + 1

            numK = Asc(car) + SK
            If IsNumeric(car) = True And numK > 90 Then numK = numK - 26
            If IsNumeric(car) = True And numK > 57 Then numK = numK - 10

            CESARIZZATA = CESARIZZATA & Chr(numK)

        Next

        Dim ANTEPOSTO_R As String
        Dim POSTEPOSTO_R As String

        ANTEPOSTO_R = ""
        POSTEPOSTO_R = ""

        Dim rnd As Random

        Dim rndnum As Integer

        rnd = New Random

        For rndnum = 0 To 4

            ANTEPOSTO_R = ANTEPOSTO_R & Chr(rnd.Next(65, 90))
            POSTEPOSTO_R = POSTEPOSTO_R & Chr(rnd.Next(65, 90))

        Next

        Stringa5535DaInviare_MB = ANTEPOSTO_R & CESARIZZATA & POSTEPOSTO_R

        ' Cleared here so that the next call reads the serial again instead of cutting 12 more
        ' characters off the old value.
        NumeroSerialeMB = String.Empty

    End Sub


    ''' <summary>
    ''' Builds the check string from the last 12 characters of the first physical drive's serial,
    ''' which TROVA_NUMERO_HARD_DISK supplies. The result goes into Stringa5535DaInviare_HD.
    ''' INVIO_5535_HD sends this string and then decodes the reply with the Key5535 set here, so
    ''' this method must run just before it.
    ''' </summary>
    Public Sub CESARE_HD()

        Dim TOM9_Value As Integer = 0

        frmCloud.rct5535.Text = String.Empty

        AdessoQUIPer5535 = Format(DateTime.Now.ToString("yyyy-MM-dd_HH_mm_ss", New CultureInfo("en-US")), "")
        TOM9_Value = CInt(AdessoQUIPer5535.Substring(17, 2))

        Dim AAAA As Integer = 0
        Dim MM As Integer = 0
        Dim GG As Integer = 0
        Dim [Or] As Integer = 0
        Dim MI As Integer = 0
        Dim SS As Integer = 0

        Dim SommaEur As Long = 0

        AAAA = CInt(AdessoQUIPer5535.Substring(0, 4))
        MM = CInt(AdessoQUIPer5535.Substring(5, 2))
        GG = CInt(AdessoQUIPer5535.Substring(8, 2))
        [Or] = CInt(AdessoQUIPer5535.Substring(11, 2))
        MI = CInt(AdessoQUIPer5535.Substring(14, 2))
        SS = CInt(AdessoQUIPer5535.Substring(17, 2))

        SommaEur = ((AAAA + MM + GG + [Or] + MI + SS) * 441)

        ' After this call NumeroSerialeHD_Destra12 holds exactly 12 characters, or stays empty if
        ' no drive tagged PHYSICALDRIVE0 was found.
        TROVA_NUMERO_HARD_DISK()

        Dim CHIAVE_5535 As String
        CHIAVE_5535 = ""

        Key5535 = ""

        Select Case TOM9_Value
            Case 0 To 10 : CHIAVE_5535 = "486965844735"
            Case 11 To 20 : CHIAVE_5535 = "987765844554"
            Case 21 To 30 : CHIAVE_5535 = "999964444525"
            Case 31 To 40 : CHIAVE_5535 = "776665844555"
            Case 41 To 50 : CHIAVE_5535 = "876647688522"
            Case 51 To 59 : CHIAVE_5535 = "976647132277"
            Case Else : CHIAVE_5535 = "486445542235"
        End Select


        Dim LSum As Long = CLng(CHIAVE_5535) - SommaEur

        Key5535 = LSum.ToString

        Dim CESARIZZATA As String
        CESARIZZATA = ""

        Dim quale_posK As Integer
        quale_posK = 0

        Dim car As String
        car = ""
        Dim SK As String
        SK = ""
        Dim numK As Integer
        numK = 0

        Dim posSerial As Integer

        ' When the serial is empty the loop does not run. The check string is then only the 10
        ' random letters.
        For posSerial = 0 To NumeroSerialeHD_Destra12.Length - 1

            car = NumeroSerialeHD_Destra12.Substring(posSerial, 1)
            SK = Key5535.Substring(quale_posK, 1)

            quale_posK = quale_posK + 1

            numK = Asc(car) + SK
            If IsNumeric(car) = True And numK > 90 Then numK = numK - 26
            If IsNumeric(car) = True And numK > 57 Then numK = numK - 10

            CESARIZZATA = CESARIZZATA & Chr(numK)

        Next

        Dim ANTEPOSTO_R As String
        Dim POSTEPOSTO_R As String

        ANTEPOSTO_R = ""
        POSTEPOSTO_R = ""

        Dim rnd As Random

        Dim rndnum As Integer

        rnd = New Random

        For rndnum = 0 To 4

            ANTEPOSTO_R = ANTEPOSTO_R & Chr(rnd.Next(65, 90))
            POSTEPOSTO_R = POSTEPOSTO_R & Chr(rnd.Next(65, 90))

        Next

        Stringa5535DaInviare_HD = ANTEPOSTO_R & CESARIZZATA & POSTEPOSTO_R

        Debug.Print("NumeroSerialeHD_Destra12 : " & NumeroSerialeHD_Destra12)

        ' Must be cleared, because the padding branch in TROVA_NUMERO_HARD_DISK appends to
        ' whatever this variable already holds.
        NumeroSerialeHD_Destra12 = String.Empty

    End Sub


    ''' <summary>
    ''' Searches the WMI physical media list for the entry whose Tag contains PHYSICALDRIVE0. It
    ''' stores that entry's trimmed serial in NumeroSerialeHD and normalises it to 12 characters in
    ''' NumeroSerialeHD_Destra12.
    ''' </summary>
    Public Sub TROVA_NUMERO_HARD_DISK()
        Try
            ' Note: PhysicalMedia may include optical drives and other media types
            Dim vol As String
            Dim TAGG As String
            Dim vols = New ManagementObjectSearcher("select * from win32_physicalmedia")
            For Each disco As ManagementBaseObject In vols.Get()
                TAGG = disco("Tag")
                Debug.Print("hd serial tutti " & disco("SerialNumber"))
                ' take first in case there is more than one
                If TAGG.Contains("PHYSICALDRIVE0") Then
                    vol = disco("SerialNumber")
                    NumeroSerialeHD = Trim(CStr(disco("SerialNumber")))
                    Debug.Print("NumeroSerialeHD ritenuto primario " & NumeroSerialeHD)
                    ' Longer serials keep their last 12 characters. Shorter ones are left-padded
                    ' with zeros, so "ABC123" becomes "000000ABC123", and a serial of exactly 12
                    ' characters takes the padding branch with no zeros added.
                    If NumeroSerialeHD.Length > 12 Then
                        NumeroSerialeHD_Destra12 = NumeroSerialeHD.Substring(NumeroSerialeHD.Length - 12)
                    Else
                        Dim CheApp As Integer
                        CheApp = 12 - (NumeroSerialeHD.Length)
                        For i As Integer = 1 To CheApp
                            NumeroSerialeHD_Destra12 = NumeroSerialeHD_Destra12 & "0"
                        Next
                        NumeroSerialeHD_Destra12 = NumeroSerialeHD_Destra12 & NumeroSerialeHD
                    End If
                End If
            Next
        Catch ex As Exception
            ' Any WMI error is only printed, which leaves both serial variables as they were
            ' before the call.
            Debug.Print("trova losoio - " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sends the HD check string to the server over a raw HTTP request, decodes the 12-character
    ''' reply with Key5535, and acts on the resulting word. RispostaNegativa_5535 keeps its value
    ''' between calls and counts rejected checks. Every network or parse failure, and too many
    ''' rejections, reaches End, which stops the whole process at once.
    ''' </summary>
    Public Sub INVIO_5535_HD()

        ' When TipoCom is 3 the check counts as passed: the reject counter is reset and the
        ' indicator turns green.
        If TipoCom = 3 Then
            RispostaNegativa_5535 = 0
            pctCesare_COLORE = VerdeChiaro
            Exit Sub
        End If

        Dim C1 As String
        C1 = ""

        ' SCS reports the reason first, and then End terminates the application without running
        ' any further code.
        If Rete_LOCALE_Disponibile = False Or Rete_INTERNET_Disponibile = False Then
            SCS("Errore rete check H 11")
            End
        End If

        Dim client As New TcpClient
        Dim hostName As String = "www.stagecloud.example"
        Dim port As Integer = 80

        Try
            client.Connect(hostName, port)
        Catch ex As Exception
            SCS("Errore rete check H 12")
            End
        End Try


        Try
            Dim stream As NetworkStream = client.GetStream

            ' The request line and query are concatenated by hand and the values are not
            ' URL-encoded. ces_no carries the current reject count, and adessoper5535 carries the
            ' timestamp the key came from.
            C1 = C1 & "GET " & "/" & "lucicloud" & "/" & "5535_2.php?"

            C1 = C1 & "qid=" & SerialNumber
            C1 = C1 & "&pwd_inv=" & Trim(LuciCloudPwd)
            C1 = C1 & "&ver_num=" & NumeroVersione
            C1 = C1 & "&string_check=" & Stringa5535DaInviare_HD
            C1 = C1 & "&adessoper5535=" & AdessoQUIPer5535

            C1 = C1 & "&ces_no=" & RispostaNegativa_5535

            C1 = C1 & vbCrLf
            C1 = C1 & " HTTP/1.0" & vbCrLf

            C1 = C1 & "User-Agent:  " & VersioneCompleta & vbCrLf

            C1 = C1 & "Host: " & hostName & vbCrLf
            C1 = C1 & vbCrLf

            Dim byteCMD As Byte() = System.Text.Encoding.ASCII.GetBytes(C1)

            If stream.CanWrite Then
                stream.Write(byteCMD, 0, byteCMD.Length)
            Else
                SCS("Errore rete check H 13")
                End
            End If

        Catch ex As Exception    ' Socket error
            SCS("Errore rete check H 14")
            End
        End Try
        frmCloud.rct5535.Text = frmCloud.rct5535.Text & C1

        Dim R5535 As String = ""

        Try
            Dim streamr As NetworkStream = client.GetStream

            ' Buffer to store the response bytes.  
            Dim data As Byte() = New [Byte](client.ReceiveBufferSize) {}

            ' Read the response bytes.  
            streamr.Read(data, 0, client.ReceiveBufferSize)

            ' Translate data bytes to a ASCII string.  

            R5535 = System.Text.Encoding.ASCII.GetString(data)

            Dim RISPOSTA As String

            RISPOSTA = R5535

            Dim CheckRosso As String = ""

            Dim idx As Integer

            ' InStr is 1-based. Substring(idx + 5) is 0-based, so it starts six characters after
            ' the first "/". With a slash at position 5, it reads 12 characters from index 10.
            idx = InStr(RISPOSTA, "/")

            If idx > 0 Then
                CheckRosso = RISPOSTA.Substring(idx + 5, 12)
            Else
                ' Without a slash, twelve A's are decoded. They cannot match either expected word,
                ' so the reply counts as a rejection instead of ending the program here.
                CheckRosso = "AAAAAAAAAAAA" : SCS("uscita rete check H 15")
            End If

            Dim ChiaroRisposta As String
            ChiaroRisposta = ""

            Dim Car_RISP As String
            Car_RISP = ""

            Dim Key6_5535 As String
            Key6_5535 = ""

            Dim Num_RISP As Integer
            Num_RISP = 0

            Dim Posizione As Integer

            ' Undoes the forward shift with the same key digits. Letters below 65 wrap by 26, so
            ' "A" minus 4 gives 61, which becomes 87, "W". Digits below 48 wrap by 10, so "1"
            ' minus 5 gives 44, which becomes 54, "6". A reply too short for the Substring calls
            ' throws and ends in the catch below.
            For Posizione = 0 To 11

                Car_RISP = CheckRosso.Substring(Posizione, 1)
                Key6_5535 = Key5535.Substring(Posizione, 1)

                Num_RISP = Asc(Car_RISP) - Key6_5535

                If IsNumeric(Car_RISP) = False And Num_RISP < 65 Then Num_RISP = Num_RISP + 26
                If IsNumeric(Car_RISP) = True And Num_RISP < 48 Then Num_RISP = Num_RISP + 10

                ChiaroRisposta = ChiaroRisposta & Chr(Num_RISP)

            Next

            Dim COMANDOOK As String
            COMANDOOK = ""

            Select Case ChiaroRisposta
                Case "INCOLLAREPUO"

                    Dim mm As Integer
                    ' A pass schedules the next check at least 1440 minutes ahead. At hour 14 and
                    ' second 30 that is 420 + 1440 = 1860 minutes. The day, hour and minute of
                    ' that moment go into Cd5535, Ch5535 and Cm5535.
                    mm = Now.Hour * Now.Second + 1440
                    If mm = 0 Then mm = 60
                    Dim MyTime1 = Now.AddMinutes(mm)
                    Cd5535 = MyTime1.Day
                    Ch5535 = MyTime1.Hour
                    Cm5535 = MyTime1.Minute
                    COMANDOOK = "Prox : " & Cd5535 & " - " & Ch5535 & ":" & Cm5535

                    frmMain.btnCesare.Text = COMANDOOK
                    frmMain.lblCesare.Text = COMANDOOK

                    RispostaNegativa_5535 = 0
                    pctCesare_COLORE = VerdeChiaro

                    CANCELLO_FILE_COCOMERO5()

                Case "DEVITAGLIARE"

                    ' DEVITAGLIARE is handled like any unrecognised reply. Both raise the counter,
                    ' turn the indicator yellow and retry sooner.
                    RispostaNegativa_5535 = RispostaNegativa_5535 + 1
                    pctCesare_COLORE = Giallo

                    Dim mmm As Integer
                    ' The retry comes 1 to 59 minutes later, taken from the current second; a
                    ' second of 0 is turned into 1 minute.
                    mmm = Now.Second
                    If mmm = 0 Then mmm = 1
                    Dim MyTime1 = Now.AddMinutes(mmm)
                    Ch5535 = MyTime1.Hour
                    Cm5535 = MyTime1.Minute
                    ' The label shows the number of the next attempt, one more than the rejections
                    ' counted so far.
                    COMANDOOK = "C" & (RispostaNegativa_5535 + 1).ToString & " >> " & Ch5535 & ":" & Cm5535

                    frmMain.btnCesare.Text = COMANDOOK
                    frmMain.lblCesare.Text = COMANDOOK

                    ' If the block file already exists, the program ends here before the counter
                    ' is even checked.
                    CONTROLLO_ESISTENZA_FILE_COCOMERO5()

                    ' The 100 check comes first and ends without writing the file. From 5 up to 99
                    ' the file is written before ending, so a count going from 4 to 5 creates it.
                    If RispostaNegativa_5535 >= 100 Then
                        SCS("uscita rete check H 1 maggiore di 100")
                        pctCesare_COLORE = Rosso
                        End
                    End If

                    If RispostaNegativa_5535 >= 5 Then
                        SCS("uscita rete check H 2 maggiore di 5")
                        pctCesare_COLORE = Rosso
                        SCRIVO_FILE_COCOMERO5()
                        End
                    End If

                Case Else

                    RispostaNegativa_5535 = RispostaNegativa_5535 + 1
                    pctCesare_COLORE = Giallo

                    Dim mmm As Integer
                    mmm = Now.Second
                    If mmm = 0 Then mmm = 1
                    Dim MyTime1 = Now.AddMinutes(mmm)
                    Ch5535 = MyTime1.Hour
                    Cm5535 = MyTime1.Minute
                    COMANDOOK = "C" & (RispostaNegativa_5535 + 1).ToString & " >> " & Ch5535 & ":" & Cm5535

                    frmMain.btnCesare.Text = COMANDOOK
                    frmMain.lblCesare.Text = COMANDOOK

                    CONTROLLO_ESISTENZA_FILE_COCOMERO5()


                    If RispostaNegativa_5535 >= 100 Then
                        SCS("uscita rete check H 8 maggiore di 100")
                        pctCesare_COLORE = Rosso
                        End
                    End If

                    If RispostaNegativa_5535 >= 5 Then
                        SCS("uscita rete check H 3 maggiore di 5")
                        pctCesare_COLORE = Rosso
                        SCRIVO_FILE_COCOMERO5()
                        End
                    End If

            End Select
        Catch ex As Exception    ' Socket error

            ' Catches socket failures and any Substring error while parsing the reply, and ends
            ' the program.
            SCS("Errore rete H 4")
            End
        End Try

    End Sub

    ''' <summary>
    ''' Reads the serial of the first baseboard WMI returns and ignores any others. On error it only
    ''' prints the message and leaves NumeroSerialeMB unchanged.
    ''' </summary>
    Public Sub TROVA_NUMERO_SCHEDA_MADRE()
        Try
            Dim Schede = New ManagementObjectSearcher("select * from win32_baseboard")
            For Each Scheda As ManagementBaseObject In Schede.Get()
                NumeroSerialeMB = Trim(CStr(Scheda("SerialNumber")))
                Exit For
            Next
        Catch ex As Exception
            Debug.Print("trova scheda madre - " & ex.Message)
        End Try
    End Sub

    ' Il file segnala che il controllo di licenza e' stato rifiutato troppe volte: finche' c'e' il
    ' programma non parte. Lo cancella solo un controllo accettato.
    Private ReadOnly FileCocomero5 As String = FolderDb & "cocomero5.dat"

    Public Sub CONTROLLO_ESISTENZA_FILE_COCOMERO5()
        ' The check runs only when the file is present. It ends the program without changing the
        ' counter.
        If My.Computer.FileSystem.FileExists(FileCocomero5) Then
            SCS("uscita per file cocomero5 presente")
            pctCesare_COLORE = Rosso
            End
        End If
    End Sub

    Public Sub SCRIVO_FILE_COCOMERO5()
        Try
            ' Overwrites the file with a timestamp; the content does not matter, because only the
            ' file's existence is checked. A write error is reported through SCS, and the caller
            ' still ends.
            My.Computer.FileSystem.WriteAllText(FileCocomero5, Now.ToString("yyyy-MM-dd HH:mm:ss"), False)
        Catch ex As Exception
            SCS("scrivo cocomero5 - " & ex.Message)
        End Try
    End Sub

    Public Sub CANCELLO_FILE_COCOMERO5()
        Try
            ' The file is deleted only if it exists, so calling this on every passed check does no
            ' harm when there is nothing to remove. A delete error is only reported.
            If My.Computer.FileSystem.FileExists(FileCocomero5) Then My.Computer.FileSystem.DeleteFile(FileCocomero5)
        Catch ex As Exception
            SCS("cancello cocomero5 - " & ex.Message)
        End Try
    End Sub

    ' Cerca il file di test dell'amministratore nella cartella del programma: se c'e' mostra il
    ' pulsante del controllo manuale. Non salta nessun controllo.
    Public Sub TEST_AMMINISTRATORE()
        ' The file name is joined with an explicit backslash, because Application.StartupPath does
        ' not end with a separator.
        btnCesare_VISIBILE = My.Computer.FileSystem.FileExists(Application.StartupPath & "\amministratore.txt")
    End Sub

End Module
