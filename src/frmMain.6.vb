' Decodes replies from a serial device protocol. Each DECODIFICA_ routine reads the last reply in
' Variabili.txtDatiInOut_VARIABILE, checks it by exact length or by an ACK/NAK prefix, and slices
' fixed-position fields into shared Variabili members that other routines read later. Order
' matters where values are shared: DECODIFICA_QMOD compares QPIGS_7 + QPGS_1_K with QPIGS_21_TOT +
' QPIGS_PAR_W, so it uses whatever DECODIFICA_QPGS1 or DECODIFICA_QP2GS1 last stored. Malformed
' replies raise counters such as ErroriStringaErrata, ErroriNAK or Q1_Errori. Decimal fields
' parsed with Double.Parse use en-US culture, so a '.' separator is read correctly under any
' system locale.
Imports System.IO.Ports
Imports SQLite
Imports System.Globalization
Imports System.Management
Imports System.Text.RegularExpressions

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Eventi di una textbox"

#End Region

    ''' <summary>
    ''' Decodes the equalization reply: 33 or 38 characters for a full reply, or a fallback where
    ''' only the first two fields can be set.
    ''' </summary>
    Public Sub DECODIFICA_QBEQI()
        ' risetto per poter richiederlo dopo --------------------
        Variabili.GiroDiEsegui = Variabili.GiroDiEseguiMemorizzato
        Variabili.GiroDiEseguiMemorizzato = 0
        Variabili.TipoDiEQ = String.Empty

        ' gestione NAK potrebbe essere in lettura per contorto errore seriale -------------
        If InStr(Variabili.txtDatiInOut_VARIABILE, "NAK") > 0 Then
            ' NAKs are counted across calls. The first two set GiroDiEsegui to 99 and return with
            ' the decoded values untouched. The third resets the counter and forces TipoDiEQ to
            ' "CVS" so decoding goes on. Example: NAK, NAK gives two early exits; a third NAK
            ' gives counter 0 and the CVS branch.
            Variabili.NakDaQBEQI = Variabili.NakDaQBEQI + 1
            If Variabili.NakDaQBEQI >= 3 Then
                Variabili.NakDaQBEQI = 0
                Variabili.TipoDiEQ = "CVS"
            Else
                Variabili.GiroDiEsegui = 99
                Exit Sub
            End If
        End If

        ' A reply of any length other than 33 or 38 is counted as a wrong string and discarded,
        ' unless the NAK limit has already set TipoDiEQ.
        If Variabili.txtDatiInOut_VARIABILE.Length <> 33 And Variabili.TipoDiEQ = "" Then
            If Variabili.txtDatiInOut_VARIABILE.Length <> 38 Then
                Variabili.ErroriStringaErrata = Variabili.ErroriStringaErrata + 1
                Variabili.lblErroriStringaErrata_VISIBILE = True
                Exit Sub
            End If
        End If

        Variabili.TuttoQBEQI = Variabili.txtDatiInOut_VARIABILE


        Debug.Print("EQ ------ ")
        Debug.Print("EQ richiesta  ---------- " & Variabili.ComandoDaInviare)
        Debug.Print("EQ risposta  ----------- " & Variabili.TuttoQBEQI)

        ' Fixed layout: one-character fields at 0 and 32, three-character fields at 2, 6, 10, 14,
        ' 24 and 28, each one character apart, and a five-character decimal at 18. For example,
        ' "12.50" there gives 12.5.
        If Variabili.txtDatiInOut_VARIABILE.Length = 33 Or Variabili.txtDatiInOut_VARIABILE.Length = 38 Then
            Variabili.TipoDiEQ = "CVSEQ"

            Variabili.QBEQI_1 = CInt(Variabili.txtDatiInOut_VARIABILE.Substring(0, 1))
            Variabili.QBEQI_2 = CInt(Variabili.txtDatiInOut_VARIABILE.Substring(2, 3))
            Variabili.QBEQI_3 = CInt(Variabili.txtDatiInOut_VARIABILE.Substring(6, 3))
            Variabili.QBEQI_4 = CInt(Variabili.txtDatiInOut_VARIABILE.Substring(10, 3))
            Variabili.QBEQI_5 = CInt(Variabili.txtDatiInOut_VARIABILE.Substring(14, 3))
            Variabili.QBEQI_6 = Double.Parse(Variabili.txtDatiInOut_VARIABILE.Substring(18, 5), New CultureInfo("en-US"))
            Variabili.QBEQI_7 = CInt(Variabili.txtDatiInOut_VARIABILE.Substring(24, 3))
            Variabili.QBEQI_8 = CInt(Variabili.txtDatiInOut_VARIABILE.Substring(28, 3))
            Variabili.QBEQI_9 = CInt(Variabili.txtDatiInOut_VARIABILE.Substring(32, 1))
            ' Only the 38-character form has the four-character field at 34. A 33-character reply
            ' leaves QBEQI_10 and QBEQI_Lungo as earlier replies set them.
            If Variabili.txtDatiInOut_VARIABILE.Length = 38 Then
                Variabili.QBEQI_10 = CInt(Variabili.txtDatiInOut_VARIABILE.Substring(34, 4))
                Variabili.QBEQI_Lungo = 1
            End If
        Else
            ' Reached only when the third counted NAK has set TipoDiEQ. QBEQI_1 and QBEQI_2 come
            ' from the reply only when it has no NAK, and every other field is zeroed.
            Variabili.TipoDiEQ = "CVS"
            If InStr(Variabili.txtDatiInOut_VARIABILE, "NAK") > 0 Then
                Variabili.QBEQI_1 = 0
                Variabili.QBEQI_2 = 0
            Else
                Variabili.QBEQI_1 = CInt(Variabili.txtDatiInOut_VARIABILE.Substring(0, 1))
                Variabili.QBEQI_2 = CInt(Variabili.txtDatiInOut_VARIABILE.Substring(2, 3))
            End If
            Variabili.QBEQI_3 = 0
            Variabili.QBEQI_4 = 0
            Variabili.QBEQI_5 = 0
            Variabili.QBEQI_6 = 0D
            Variabili.QBEQI_7 = 0
            Variabili.QBEQI_8 = 0
            Variabili.QBEQI_9 = 0
            Variabili.QBEQI_10 = 0
        End If

        Debug.Print("EQ ------ " & Variabili.TipoDiEQ)
        ' Both the full and the fallback paths mark the data available and set TDI_Equalizzazione
        ' to 1.
        Variabili.Var_QBEQI_Disponibili = True ' dato che una query è a buon fine!
        Variabili.TDI_Equalizzazione = 1
    End Sub

    ''' <summary>
    ''' Checks the first three characters. ACK only logs acceptance, NAK also raises ErroriNAK, and
    ''' any other reply is ignored with no log or count. The three routines below do the same for
    ''' their own commands.
    ''' </summary>
    Public Sub DECODIFICA_PBEQA1()
        Select Case Mid(Variabili.txtDatiInOut_VARIABILE, 1, 3)
            Case "ACK"
                Routines.SCS_EQ("Comando PBEQA1 accettato")
            Case "NAK"
                Variabili.ErroriNAK = Variabili.ErroriNAK + 1
                Routines.SCS_EQ("NAK Comando PBEQA1 --- non accettato")
        End Select
    End Sub
    Public Sub DECODIFICA_PBEQA0()
        Select Case Mid(Variabili.txtDatiInOut_VARIABILE, 1, 3)
            Case "ACK"

                Routines.SCS_EQ("Comando PBEQA0 accettato")

            Case "NAK"
                Variabili.ErroriNAK = Variabili.ErroriNAK + 1
                Routines.SCS_EQ("NAK Comando PBEQA0 --- non accettato")

        End Select
    End Sub
    Public Sub DECODIFICA_PBEQE1()
        Select Case Mid(Variabili.txtDatiInOut_VARIABILE, 1, 3)

            Case "ACK"
                Routines.SCS_EQ("Comando PBEQE1 accettato")
            Case "NAK"
                Variabili.ErroriNAK = Variabili.ErroriNAK + 1
                Routines.SCS_EQ("NAK Comando PBEQE1 --- non accettato")
        End Select
    End Sub
    Public Sub DECODIFICA_PBEQE0()

        Select Case Mid(Variabili.txtDatiInOut_VARIABILE, 1, 3)
            Case "ACK"
                Routines.SCS_EQ("Comando PBEQE0 accettato")

            Case "NAK"
                Variabili.ErroriNAK = Variabili.ErroriNAK + 1
                Routines.SCS_EQ("NAK Comando PBEQE0 --- non accettato")

        End Select
    End Sub

    ''' <summary>
    ''' Field offsets depend on reply length. Over 110 uses 98–120, exactly 103 uses 56–68, empty is
    ''' counted as an error, and other lengths under 110 use 25–47. A reply of exactly 110 matches
    ''' no branch and leaves the values unchanged.
    ''' </summary>
    Public Sub DECODIFICA_Q1()
        ' Q1: temperature soffiante DX/SX, temperatura MB e velocità ventola
        ' la posizione dei campi dipende dalla lunghezza della risposta

        Try

            If Variabili.txtDatiInOut_VARIABILE.Length > 110 Then
                Variabili.Q1_Tsx = CInt(Variabili.txtDatiInOut_VARIABILE.Substring(98, 3))
                Variabili.Q1_Tdx = CInt(Variabili.txtDatiInOut_VARIABILE.Substring(102, 3))
                Variabili.Q1_Tmb = CInt(Variabili.txtDatiInOut_VARIABILE.Substring(106, 3))
                Variabili.Q1_Fan = CInt(Variabili.txtDatiInOut_VARIABILE.Substring(120, 4))
            End If
            If Variabili.txtDatiInOut_VARIABILE.Length < 110 Then
                If Variabili.txtDatiInOut_VARIABILE.Length = 103 Then
                    Variabili.Q1_Tsx = CInt(Variabili.txtDatiInOut_VARIABILE.Substring(56, 3))
                    Variabili.Q1_Tdx = CInt(Variabili.txtDatiInOut_VARIABILE.Substring(60, 3))
                    Variabili.Q1_Tmb = CInt(Variabili.txtDatiInOut_VARIABILE.Substring(64, 3))
                    Variabili.Q1_Fan = CInt(Variabili.txtDatiInOut_VARIABILE.Substring(68, 2))
                    ' In the 103-character layout the two-digit fan field is a code: 0 becomes 100
                    ' and 1 becomes 0. Any other code is kept as read.
                    Select Case Variabili.Q1_Fan
                        Case 0
                            Variabili.Q1_Fan = 100
                        Case 1
                            Variabili.Q1_Fan = 0
                    End Select
                    Exit Sub
                End If
                ' Tested before the 25–47 slicing, so an empty reply is counted without going
                ' through the Catch.
                If Variabili.txtDatiInOut_VARIABILE.Length = 0 Then
                    Variabili.Q1_Errori = Variabili.Q1_Errori + 1
                    Exit Sub
                End If
                ' A reply shorter than 51 characters throws on one of these Substring calls and is
                ' counted in the Catch. Fields sliced before the throw keep their new values; for
                ' example, length 40 updates Q1_Tsx, Q1_Tdx and Q1_Tmb but not Q1_Fan.
                Variabili.Q1_Tsx = CInt(Variabili.txtDatiInOut_VARIABILE.Substring(25, 3))
                Variabili.Q1_Tdx = CInt(Variabili.txtDatiInOut_VARIABILE.Substring(29, 3))
                Variabili.Q1_Tmb = CInt(Variabili.txtDatiInOut_VARIABILE.Substring(33, 3))
                Variabili.Q1_Fan = CInt(Variabili.txtDatiInOut_VARIABILE.Substring(47, 4))

            End If

        Catch tryException As Exception
            Routines.SCS("Q1 - " & tryException.Message)
            Routines.SCS("Q1 - Lunghezza della stringa : " & Variabili.txtDatiInOut_VARIABILE.Length)
            Variabili.Q1_Errori = Variabili.Q1_Errori + 1
            Routines.SCS("Q1 - Errore n. " & Variabili.Q1_Errori)

            ' The extra dump of the whole reply is logged once, when the error count reaches
            ' exactly 5.
            If Variabili.Q1_Errori = 5 Then
                Routines.SCS("Q1 - " & Variabili.txtDatiInOut_VARIABILE & "")
                Routines.SCS("Q1 - Lunghezza della stringa : " & Variabili.txtDatiInOut_VARIABILE.Length)
                Routines.SCS("Q1 - Spengo definitivamente la routine Q1 perchè la stringa non è conforme")
                Routines.SCS("Q1 - " & tryException.Message)
            End If

        End Try

    End Sub


    ''' <summary>
    ''' Decodes the serial-number reply; a valid reply is exactly 14 characters.
    ''' </summary>
    Public Sub DECODIFICA_QID()
        Dim longDati As String = ""
        Variabili.SerialNumberPRE = Variabili.txtDatiInOut_VARIABILE

        ' A reply equal to this literal is counted, shown green and replaced by the 14-character
        ' literal below. It then passes the length check and reaches COCOMERO3.
        If Variabili.SerialNumberPRE = "5535535553555" Then
            Variabili.PassatoPerChiedereSerialNumber = Variabili.PassatoPerChiedereSerialNumber + 1
            Variabili.txtDatiInOut_FORECOLOR = Variabili.Verde
            txtDatiInOut.ForeColor = Variabili.txtDatiInOut_FORECOLOR

            Variabili.SerialNumberPRE = "55355535553535"
            Variabili.txtDatiInOut_VARIABILE = "55355535553535"

        End If

        ' A NAK or a wrong length counts one attempt and turns the text red. When the count
        ' reaches 4, the error text and a dump of the input buffers are shown and logged, then End
        ' terminates the application. Earlier attempts only return.
        If InStr(Variabili.SerialNumberPRE, "NAK") > 0 Or Len(Variabili.txtDatiInOut_VARIABILE) <> 14 Then
            Variabili.PassatoPerChiedereSerialNumber = Variabili.PassatoPerChiedereSerialNumber + 1
            Variabili.txtDatiInOut_FORECOLOR = Variabili.Rosso
            txtDatiInOut.ForeColor = Variabili.txtDatiInOut_FORECOLOR
            If Variabili.PassatoPerChiedereSerialNumber = 4 Then
                MsgBox(Variabili.EticMain(66), , "Serial Number Error")


                longDati = longDati & "SerialNumberPRE " & Variabili.SerialNumberPRE & vbCrLf
                longDati = longDati & "Len(txtDatiInOut_VARIABILE) " & Len(Variabili.txtDatiInOut_VARIABILE) & vbCrLf
                longDati = longDati & "txtDatiInOut_VARIABILE " & Variabili.txtDatiInOut_VARIABILE & vbCrLf
                longDati = longDati & "txtDatiInOut_USB " & Variabili.txtDatiInOut_USB & vbCrLf
                longDati = longDati & "txtDatiInOut_USB_ConIlCRC " & Variabili.txtDatiInOut_USB_ConIlCRC
                MsgBox(longDati)
                Routines.SCS(vbCrLf & longDati)

                End
            End If
            Exit Sub

        End If

        ' A valid 14-character serial calls seriali.COCOMERO3 and sets the counter to 4. A later
        ' bad reply would then take it to 5, so the "= 4" termination test no longer matches.
        If Len(Variabili.txtDatiInOut_VARIABILE) = 14 Then
            seriali.COCOMERO3()
            Variabili.PassatoPerChiedereSerialNumber = 4
        End If

        Exit Sub
    End Sub


    ''' <summary>
    ''' Decodes the one-character inverter mode. Any other length is counted as a wrong string,
    ''' shown red, and leaves InverterMode unchanged.
    ''' </summary>
    Public Sub DECODIFICA_QMOD()
        Try
            If Len(Variabili.txtDatiInOut_VARIABILE) <> 1 Then
                Variabili.txtDatiInOut_FORECOLOR = Variabili.Rosso
                txtDatiInOut.ForeColor = Variabili.txtDatiInOut_FORECOLOR
                Variabili.ErroriStringaErrata = Variabili.ErroriStringaErrata + 1
                Variabili.lblErroriStringaErrata_VISIBILE = True
                Exit Sub
            End If


            ' Bypass compares QPIGS_7 + QPGS_1_K with QPIGS_21_TOT + QPIGS_PAR_W; the two tests
            ' are complementary. Below gives yellow and mode "Z". Equal or above gives light green
            ' and mode "B", or blue when TDI_Ibrido is 1. Example: 3000 + 0 against 2500 + 400
            ' gives "B".
            If Variabili.txtDatiInOut_VARIABILE = "B" Then
                ' Mode Bypass -----------------------------------------------------------------------

                If Variabili.QPIGS_7 + Variabili.QPGS_1_K < Variabili.QPIGS_21_TOT + Variabili.QPIGS_PAR_W Then
                    Variabili.LampadinaColore = Variabili.Giallo
                    Variabili.InverterMode = "Z"
                    Variabili.TipoDiCaricoPerViatorDisplay = Variabili.EticMain(37) ' "IN BYPASS"
                    Variabili.SbloccoPerLeggereBypass = 1
                End If

                If Variabili.QPIGS_7 + Variabili.QPGS_1_K >= Variabili.QPIGS_21_TOT + Variabili.QPIGS_PAR_W Then
                    Variabili.LampadinaColore = Variabili.VerdeChiaro
                    Variabili.InverterMode = "B"
                    Variabili.SbloccoPerLeggereBypass = 1
                    Variabili.TipoDiCaricoPerViatorDisplay = Variabili.EticMain(36) '"BY MAINS"

                    If Variabili.TDI_Ibrido = 1 Then
                        Variabili.LampadinaColore = Variabili.Blu
                        Variabili.TipoDiCaricoPerViatorDisplay = Variabili.EticMain(99) ' "BY M-BOOST"
                    End If

                End If

            End If ' = "B"

            ' "L" and "E" share the red lamp and the line label, which turns blue for the hybrid
            ' when QPIGS_14_TreRegolatori + QPGS_1_a is positive. "E" keeps its own letter in
            ' InverterMode.
            If Variabili.txtDatiInOut_VARIABILE = "L" Or Variabili.txtDatiInOut_VARIABILE = "E" Then
                ' Mode Line Mode ( line mode and boost mode)
                Variabili.LampadinaColore = Variabili.Rosso
                If Variabili.TDI_Ibrido = 1 Then
                    If Variabili.QPIGS_14_TreRegolatori + Variabili.QPGS_1_a > 0D Then
                        Variabili.LampadinaColore = Variabili.Blu
                    End If
                End If
                Variabili.TipoDiCaricoPerViatorDisplay = Variabili.EticMain(35) ' "BY LINE/GEN"
                Variabili.InverterMode = "L"
                If (Variabili.txtDatiInOut_VARIABILE = "E") Then Variabili.InverterMode = "E"
            End If

            ' "P" changes only InverterMode and leaves the lamp and the display label as before.
            If Variabili.txtDatiInOut_VARIABILE = "P" Then
                Variabili.InverterMode = "P"
            End If
            If Variabili.txtDatiInOut_VARIABILE = "S" Then
                ' Mode Stand By
                Variabili.TipoDiCaricoPerViatorDisplay = "STAND BY"
                Variabili.InverterMode = "S"
            End If
            If Variabili.txtDatiInOut_VARIABILE = "H" Then
                ' Mode Power Saving
                Variabili.TipoDiCaricoPerViatorDisplay = "POW SAVING"
                Variabili.InverterMode = "H"
            End If
            If Variabili.txtDatiInOut_VARIABILE = "F" Then
                ' Mode Fault
                Variabili.TipoDiCaricoPerViatorDisplay = "FAULT"
                Variabili.InverterMode = "F"
            End If
            ' Set for every one-character reply, including letters not listed above, which keep
            ' the previous InverterMode. The graphics refresh then reads the values just stored.
            Variabili.PassatoDaQmod = 1

            AGGIORNA_GRAFICA_QMOD()
        Catch ex As Exception
            Routines.SCS("QMOD - " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Acts on threshold C only when Provenienza is "RICHIESTA_SOGLIA_C". ACK records the entry
    ''' time, counts it and clears Provenienza, so a later POP reply does not record it again. A
    ''' reply that is neither ACK nor NAK raises ErroriNAK and clears the request like a NAK; a
    ''' plain NAK is not counted here.
    ''' </summary>
    Public Sub DECODIFICA_POP()
        ' siamo a fine richiesta
        Select Case Mid(Variabili.txtDatiInOut_VARIABILE, 1, 3)
            Case "ACK"
                If Variabili.Provenienza = "RICHIESTA_SOGLIA_C" Then ' richiesta livello C per batteria
                    Variabili.PassatoDaSogliaC_PerAllarme = 1
                    Variabili.SogliaC_BatteriaRossa = 1
                    Variabili.TempoDiIngressoInSogliaC = Now
                    Variabili.QuanteVolteInSogliaC = Variabili.QuanteVolteInSogliaC + 1
                    Variabili.Provenienza = ""
                    Routines.SCS("passato In Soglia C")
                End If
            Case "NAK"
                If Variabili.Provenienza = "RICHIESTA_SOGLIA_C" Then
                    Variabili.SogliaC_BatteriaRossa = 0
                    Variabili.Provenienza = ""
                End If
            Case Else
                Variabili.ErroriNAK = Variabili.ErroriNAK + 1
                If Variabili.Provenienza = "RICHIESTA_SOGLIA_C" Then
                    Variabili.SogliaC_BatteriaRossa = 0
                    Variabili.Provenienza = ""
                End If
        End Select
        Exit Sub
    End Sub
    ''' <summary>
    ''' Only a NAK has an effect, adding to ErroriNAK; ACK and any other reply change nothing.
    ''' </summary>
    Public Sub DECODIFICA_PCP()
        ' siamo a fine richiesta
        Select Case Mid(Variabili.txtDatiInOut_VARIABILE, 1, 3)
            Case "ACK"
            Case "NAK"
                Variabili.ErroriNAK = Variabili.ErroriNAK + 1
        End Select

    End Sub
    ''' <summary>
    ''' ACK marks the command as already sent for this cycle and NAK clears the mark. Any other
    ''' reply leaves the flag as it was.
    ''' </summary>
    Public Sub DECODIFICA_P_PCP()
        ' siamo a fine richiesta
        Select Case Mid(Variabili.txtDatiInOut_VARIABILE, 1, 3)

            Case "ACK"
                Variabili.P_PCPgiaInviato = 1 ' il flag che per questo giro è inutile inviarlo
            Case "NAK"
                Variabili.ErroriNAK = Variabili.ErroriNAK + 1
                Variabili.P_PCPgiaInviato = 0

        End Select

    End Sub
    ''' <summary>
    ''' Zeroes the parallel power and voltage first, so after a NAK or a wrong-length reply, later
    ''' readers such as DECODIFICA_QMOD see 0 for them.
    ''' </summary>
    Public Sub DECODIFICA_QPGS1() ' paralle group 1

        Variabili.QPIGS_PAR_W = 0D
        Variabili.QPIGS_PAR_V = 0D

        If InStr(Variabili.txtDatiInOut_VARIABILE, "NAK") > 0 Then
            Variabili.ErroriNAK = Variabili.ErroriNAK + 1
        Else
            ' Only an exact 129-character reply is parsed, because every field is taken at a fixed
            ' offset.
            If Variabili.txtDatiInOut_VARIABILE.Length <> 129 Then
                Variabili.ErroriStringaErrata = Variabili.ErroriStringaErrata + 1
                Variabili.lblErroriStringaErrata_VISIBILE = True
            Else
                Variabili.QPGS1perParamentriVolt = Variabili.txtDatiInOut_VARIABILE
                Variabili.QPGS_1_K = Integer.Parse(Variabili.txtDatiInOut_VARIABILE.Substring(51, 4), New CultureInfo("en-US"))

                Variabili.QPGS_1_L = Integer.Parse(Variabili.txtDatiInOut_VARIABILE.Substring(56, 3), New CultureInfo("en-US"))
                Variabili.QPGS_1_P = Double.Parse(Variabili.txtDatiInOut_VARIABILE.Substring(73, 5), New CultureInfo("en-US"))
                ' Parsed as Double and then rounded by CInt, so a decimal in the three-character
                ' field becomes a whole number.
                Variabili.QPGS_1_X = CInt(Double.Parse(Variabili.txtDatiInOut_VARIABILE.Substring(112, 3), New CultureInfo("en-US")))
                Variabili.QPGS_1_Z = Double.Parse(Variabili.txtDatiInOut_VARIABILE.Substring(120, 2), New CultureInfo("en-US"))
                Variabili.QPGS_1_a = Integer.Parse(Variabili.txtDatiInOut_VARIABILE.Substring(123, 2), New CultureInfo("en-US"))
                Variabili.QPGS_1_b = Integer.Parse(Variabili.txtDatiInOut_VARIABILE.Substring(126, 3), New CultureInfo("en-US"))
                ' The parallel power is QPIGS_10 from an earlier reading times QPGS_1_a, rounded
                ' by CInt. Example: 230 × 12 gives 2760.
                Variabili.QPIGS_PAR_W = CInt(Variabili.QPIGS_10 * Variabili.QPGS_1_a)
                Variabili.QPIGS_PAR_V = Variabili.QPGS_1_P
                Variabili.QPIGS_PAR_C = Double.Parse(Variabili.txtDatiInOut_VARIABILE.Substring(89, 5), New CultureInfo("en-US"))
                Variabili.QPIGS_PAR_AC = Double.Parse(Variabili.txtDatiInOut_VARIABILE.Substring(65, 3), New CultureInfo("en-US"))

                ' The running sums are updated only after a complete parse, so failed replies add
                ' nothing.
                Routines.PARALLELO_SOMMATORIE_AD_OGNI_LETTURA() ' arrivo e faccio la sommatoria

            End If
        End If
        Exit Sub
    End Sub
    ''' <summary>
    ''' Only for the two listed FirmwareMAIN values, with an exact 141-character reply. Other
    ''' firmware leaves the slave PV values unchanged and counts no error.
    ''' </summary>
    Public Sub DECODIFICA_QPGS2()
        ' prende dal gruppo 2 i valori delle stringhe ( solare )
        If InStr(Variabili.txtDatiInOut_VARIABILE, "NAK") > 0 Then
            Variabili.ErroriNAK = Variabili.ErroriNAK + 1
        Else
            If Variabili.FirmwareMAIN = "00082.01" Or Variabili.FirmwareMAIN = "00082.04" Then
                If Variabili.txtDatiInOut_VARIABILE.Length <> 141 Then
                    Variabili.ErroriStringaErrata = Variabili.ErroriStringaErrata + 1
                    Variabili.lblErroriStringaErrata_VISIBILE = True
                Else
                    Variabili.QPGS_SLAVE_PV1_V = Double.Parse(Variabili.txtDatiInOut_VARIABILE.Substring(75, 5), New CultureInfo("en-US"))
                    Variabili.QPGS_SLAVE_PV1_A = Double.Parse(Variabili.txtDatiInOut_VARIABILE.Substring(127, 2), New CultureInfo("en-US"))
                    Variabili.QPGS_SLAVE_PV2_V = Double.Parse(Variabili.txtDatiInOut_VARIABILE.Substring(133, 5), New CultureInfo("en-US"))
                    Variabili.QPGS_SLAVE_PV2_A = Double.Parse(Variabili.txtDatiInOut_VARIABILE.Substring(139, 2), New CultureInfo("en-US"))
                End If

            End If
        End If

    End Sub

    ''' <summary>
    ''' An alternative 50-character layout for the parallel values. As in DECODIFICA_QPGS1, the
    ''' power and voltage are zeroed first, so a failed reply leaves them at 0.
    ''' </summary>
    Public Sub DECODIFICA_QP2GS1()
        Variabili.QPIGS_PAR_W = 0D
        Variabili.QPIGS_PAR_V = 0D

        If InStr(Variabili.txtDatiInOut_VARIABILE, "NAK") > 0 Then
            Variabili.ErroriNAK = Variabili.ErroriNAK + 1
        Else
            If Variabili.txtDatiInOut_VARIABILE.Length <> 50 Then
                Variabili.ErroriStringaErrata = Variabili.ErroriStringaErrata + 1
                Variabili.lblErroriStringaErrata_VISIBILE = True
            Else
                Dim QPIGS_PAR_W_Aggiunto_V As Double
                Dim QPIGS_PAR_W_Aggiunto_A As Double
                Dim QPIGS_PAR_W_Aggiunto_Bit As Double
                Dim QPIGS_PAR_V_Letto As Double

                QPIGS_PAR_W_Aggiunto_V = Double.Parse(Variabili.txtDatiInOut_VARIABILE.Substring(2, 5), New CultureInfo("en-US"))
                QPIGS_PAR_W_Aggiunto_A = Double.Parse(Variabili.txtDatiInOut_VARIABILE.Substring(19, 5), New CultureInfo("en-US"))
                QPIGS_PAR_W_Aggiunto_Bit = Double.Parse(Variabili.txtDatiInOut_VARIABILE.Substring(36, 5), New CultureInfo("en-US"))
                ' CInt rounds the five-character voltage to a whole number before it is stored as
                ' Double; for example, "230.6" becomes 231.
                QPIGS_PAR_V_Letto = CInt(Double.Parse(Variabili.txtDatiInOut_VARIABILE.Substring(9, 5), New CultureInfo("en-US")))

                ' The power is the sum of the three five-character fields at offsets 2, 19 and 36.
                ' Example: 01000 + 00500 + 00250 gives 1750.
                Variabili.QPIGS_PAR_W = QPIGS_PAR_W_Aggiunto_V + QPIGS_PAR_W_Aggiunto_A + QPIGS_PAR_W_Aggiunto_Bit
                Variabili.QPIGS_PAR_V = QPIGS_PAR_V_Letto

                Routines.PARALLELO_SOMMATORIE_AD_OGNI_LETTURA()
            End If
        End If
    End Sub

    ''' <summary>
    ''' A valid flag reply starts with "E" or "D". Anything else, including an empty reply, sets
    ''' PassatoPerChiedereQFLAG to False, turns the text red and clears QFLAGperParametriFlag.
    ''' </summary>
    Public Sub DECODIFICA_QFLAG() ' stato dei flag
        Dim qflag_Jack As Integer = 0

        ' Mid returns an empty string for an empty reply, which falls to Case Else.
        Select Case Mid(Variabili.txtDatiInOut_VARIABILE, 1, 1)
            Case "E"
                qflag_Jack = 0
            Case "D"
                qflag_Jack = 0
            Case Else
                qflag_Jack = 1
        End Select

        If qflag_Jack = 1 Then
            Variabili.PassatoPerChiedereQFLAG = False
            Variabili.txtDatiInOut_FORECOLOR = Variabili.Rosso
            txtDatiInOut.ForeColor = Variabili.txtDatiInOut_FORECOLOR
            Variabili.QFLAGperParametriFlag = ""
        Else
            Variabili.PassatoPerChiedereQFLAG = True
            Variabili.QFLAGperParametriFlag = Variabili.txtDatiInOut_VARIABILE
        End If

        ' Stores the whole reply for a valid "E" or "D" start, the same value the Else branch
        ' above has already set.
        If Mid(Variabili.txtDatiInOut_VARIABILE, 1, 1) = "E" Or Mid(Variabili.txtDatiInOut_VARIABILE, 1, 1) = "D" Then Variabili.QFLAGperParametriFlag = Variabili.txtDatiInOut_VARIABILE

    End Sub

End Class
