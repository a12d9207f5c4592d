' Decodes two kinds of device reply held in the shared string txtDatiInOut_VARIABILE.
' DECODIFICA_QVFW2 pulls a secondary firmware version out of a "VERFW2:" reply into FirmwareSEC.
' DECODIFICA_QPIGS first reshapes the status reply, according to FirmwareMAIN, into a single
' 106-character layout. It then cuts fixed columns into the QPIGS_* fields and updates alarm
' latches, daily and per-minute peaks and the form's *_VISIBILE, *_COLORE and *_ABILITATO flags.
' Finally it sets PassatoDaQpigs and calls QPIGS_SOMMATORIE_AD_OGNI_LETTURA. Both routines talk to
' the rest of the form only through shared fields, plus the direct ForeColor change on
' txtDatiInOut.
Imports SQLite.NET
Imports System.Globalization

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the reply already stored in txtDatiInOut_VARIABILE. On every path it sets
    ''' PassatoPerChiedereFirmwareSEC; it sets FirmwareSEC on every path except the "00002.24" one.
    ''' </summary>
    Public Sub DECODIFICA_QVFW2()

        ' With this main firmware the reply is not parsed at all: the request counts as done and
        ' FirmwareSEC keeps whatever value it already had.
        If FirmwareMAIN = "00002.24" Then
            PassatoPerChiedereFirmwareSEC = True
            GoTo ESCI
        End If

        ' A reply containing "NAK", or lacking the "VERFW2:" tag anywhere, turns the text box red
        ' and stores the "00009.99" placeholder. It still falls through to ESCI, so the caller
        ' sees PassatoPerChiedereFirmwareSEC as False.
        If InStr(txtDatiInOut_VARIABILE, "NAK") > 0 Or InStr(txtDatiInOut_VARIABILE, "VERFW2:") = 0 Then
            PassatoPerChiedereFirmwareSEC = False
            txtDatiInOut_FORECOLOR = Rosso
            txtDatiInOut.ForeColor = txtDatiInOut_FORECOLOR
            FirmwareSEC = "00009.99"
            GoTo ESCI
        End If

        PassatoPerChiedereFirmwareSEC = True
        Dim Posizione As Integer = InStr(txtDatiInOut_VARIABILE, "VERFW2:")
        ' InStr is 1-based, so Posizione + 6 is the zero-based index just past the colon of
        ' "VERFW2:". For "(VERFW2:00000.59" InStr gives 2 and Substring(8, 8) returns "00000.59".
        ' Fewer than 8 characters after the colon store "00009.99", as a reply with no readable
        ' version does.
        If txtDatiInOut_VARIABILE.Length >= Posizione + 14 Then
            FirmwareSEC = txtDatiInOut_VARIABILE.Substring(Posizione + 6, 8)
        Else
            FirmwareSEC = "00009.99"
        End If

ESCI:

    End Sub

    ''' <summary>
    ''' Each step reads the reply at fixed zero-based offsets, so the per-firmware reshaping must
    ''' run first. Exceptions never escape: the inner Try reports reshaping failures, and the outer
    ''' Try reports any slicing or parsing failure through SCS. In both cases the routine leaves,
    ''' and the fields assigned before the failure keep their new values.
    ''' </summary>
    Public Sub DECODIFICA_QPIGS()

        Try

            ' Anything under 70 characters counts as a malformed reply, bumps the error counter
            ' and shows its label. This runs before logging, so short replies are never written to
            ' the file.
            If txtDatiInOut_VARIABILE.Length < 70 Then
                ErroriStringaErrata = ErroriStringaErrata + 1
                lblErroriStringaErrata_VISIBILE = True
                Exit Sub
            End If

            Dim Now_1 As String
            ' When FirmwareInLista is 0, every accepted reply is appended to
            ' info_<FirmwareMAIN>.txt with an it-IT general date stamp. VB file number 2 is opened
            ' and closed around the single write, so it must not be held open by other code at
            ' that moment.
            If FirmwareInLista = 0 Then
                Now_1 = Format(Now.ToString("G", New System.Globalization.CultureInfo("it-IT")))
                FileOpen(2, "info_" & FirmwareMAIN & ".txt", OpenMode.Append, OpenAccess.Write, OpenShare.Shared)
                WriteLine(2, Now_1 & " - QPIGS " & txtDatiInOut_VARIABILE)
                FileClose(2)
            End If

            ' A reply too short for one of the Substring calls below throws
            ' ArgumentOutOfRangeException. It is caught here, reported with the "firmware" prefix
            ' and ends the routine without counting a malformed-string error.
            Try

                '00002.24 
                '          1         2         3         4         5         6         7         8         9         0         1         2         
                '0123456789012345678901234567890123456789012345678901234567890123456789012345678901234567890123456789012345678901234567890123456789
                '---.----,----,---.-,---,----.--,-----,-----,--,---,**,***,*.***,*** ,***,- **,- ***,- ***,***,***,-*,-**,***,-**,***,**,***,1111  
                '214,3 43,3,228,8 23 51,74,00000 000 1106     

                '00015.52 fw2=00000.59
                '          1         2         3         4         5         6         7         8         9         0         1         2         
                '0123456789012345678901234567890123456789012345678901234567890123456789012345678901234567890123456789012345678901234567890123456789
                '---.----,----,---.-,---,----.--,-----,-----,--,---,**,***,*.***,*** ,***,- **,- ***,- ***,***,***,-*,-**,***,-**,***,**,***,1111            
                '225,0 49,4,228,8 22 50,00 00000 000 1108 

                '00012.25 FIRMWARE NON CORRETTO
                '          1         2         3         4         5         6         7         8         9         0         1         2         
                '0123456789012345678901234567890123456789012345678901234567890123456789012345678901234567890123456789012345678901234567890123456789
                '---.----,----,---.-,---,----.--,-----,-----,--,---,**,***,*.***,*** ,***,- **,- ***,- ***,***,***,-*,-**,***,-**,***,**,***,1111            
                '238,0 45,4,229,4 21 49,80 00000 000 1107

                '00052.20
                '          1         2         3         4         5         6         7         8         9         0         1         2         
                '0123456789012345678901234567890123456789012345678901234567890123456789012345678901234567890123456789012345678901234567890123456789
                '---.----,----,---.-,---,----.--,-----,-----,--,---,**,***,*.***,*** ,***,- **,- ***,- ***,***,***,-*,-**,***,-**,***,**,***,1111            
                '225,5 00,2,228,4 23 52,40 00000 000 1106

                '00030.66 
                '          1         2         3         4         5         6         7         8         9         0         1         2         
                '0123456789012345678901234567890123456789012345678901234567890123456789012345678901234567890123456789012345678901234567890123456789
                '---.----,----,---.-,---,----.--,-----,-----,--,---,**,***,*.***,*** ,***,- **,- ***,- ***,***,***,-*,-**,***,-**,***,**,***,1111     
                '240,1 41,7,228,4 26 54,40 00000 000 1110 2335   170 070

                '00030.62 
                '          1         2         3         4         5         6         7         8         9         0         1         2         
                '0123456789012345678901234567890123456789012345678901234567890123456789012345678901234567890123456789012345678901234567890123456789
                '---.----,----,---.-,---,----.--,-----,-----,--,---,**,***,*.***,*** ,***,- **,- ***,- ***,***,***,-*,-**,***,-**,***,**,***,1111     
                '235,5 45,0,229,4 60 54,82 00000 000 1104 0034 0189010110    170 000

                '00002.42  
                '          1         2         3         4         5         6         7         8         9         0         1         2         
                '0123456789012345678901234567890123456789012345678901234567890123456789012345678901234567890123456789012345678901234567890123456789
                '---.----,----,---.-,---,----.--,-----,-----,--,---,**,***,*.***,*** ,***,- **,- ***,- ***,***,***,-*,-**,***,-**,***,**,***,1111     
                '226,0 50,5,224,0 28 51,27 00123 456 0001 3785 000 01 2000000101 110 055 

                'cell version 82.01
                '          1         2         3         4         5         6         7         8         9         0         1         2         
                '0123456789012345678901234567890123456789012345678901234567890123456789012345678901234567890123456789012345678901234567890123456789
                '---.----,----,---.-,---,----.--,-----,-----,--,---,**,***,*.***,*** ,***,- **,- ***,- ***,***,***,-*,-**,***,-**,***,**,***,1111     
                '227,1 49,2,231,2 26 52,38 00000 000 1106     100000100100100100000000 120 101 100

                If FirmwareMAIN = "00082.01" Or FirmwareMAIN = "00082.04" Then

                    ' Two characters are dropped: first the one at index 22, then the one at index
                    ' 28 of the shortened string, which was index 29 originally. The reply shrinks
                    ' by 2, so a 108-character reply reaches the required 106.
                    Dim tic As String = txtDatiInOut_VARIABILE.Substring(0, 22)
                    Dim tac As String = txtDatiInOut_VARIABILE.Substring(23, txtDatiInOut_VARIABILE.Length - 23)
                    txtDatiInOut_VARIABILE = tic + tac

                    Dim tic1 As String = txtDatiInOut_VARIABILE.Substring(0, 28)
                    Dim tac1 As String = txtDatiInOut_VARIABILE.Substring(29, txtDatiInOut_VARIABILE.Length - 29)
                    txtDatiInOut_VARIABILE = tic1 + tac1

                End If

                ' Replaces the single character at index 45 with " 0", which makes the reply one
                ' character longer. For this firmware that is the only change, so a 105-character
                ' reply becomes 106.
                If FirmwareMAIN = "00002.24" Then
                    txtDatiInOut_VARIABILE = txtDatiInOut_VARIABILE.Substring(0, 45) + " 0" + txtDatiInOut_VARIABILE.Substring(46, txtDatiInOut_VARIABILE.Length - 46)
                End If

                ' After the one-character growth at index 45, a 16-character tail " 00 00 00000
                ' 000" is appended. An 89-character reply therefore ends at 89 + 1 + 16 = 106. The
                ' 00052.20, 00052.25 and 00012.11 branches below apply the same two steps.
                If FirmwareMAIN = "00012.25" Then
                    txtDatiInOut_VARIABILE = txtDatiInOut_VARIABILE.Substring(0, 45) + " 0" + txtDatiInOut_VARIABILE.Substring(46, txtDatiInOut_VARIABILE.Length - 46)
                    txtDatiInOut_VARIABILE = txtDatiInOut_VARIABILE + " 00 00 00000 000"
                End If

                ' Same growth at index 45, but the appended tail " 00000 000" is 10 characters, so
                ' this firmware needs a 95-character reply: 95 + 1 + 10 = 106.
                If FirmwareMAIN = "00015.52" Then
                    txtDatiInOut_VARIABILE = txtDatiInOut_VARIABILE.Substring(0, 45) + " 0" + txtDatiInOut_VARIABILE.Substring(46, txtDatiInOut_VARIABILE.Length - 46)
                    txtDatiInOut_VARIABILE = txtDatiInOut_VARIABILE + " 00000 000"
                End If

                If FirmwareMAIN = "00052.20" Then
                    txtDatiInOut_VARIABILE = txtDatiInOut_VARIABILE.Substring(0, 45) + " 0" + txtDatiInOut_VARIABILE.Substring(46, txtDatiInOut_VARIABILE.Length - 46)
                    txtDatiInOut_VARIABILE = txtDatiInOut_VARIABILE + " 00 00 00000 000"
                End If

                If FirmwareMAIN = "00052.25" Then
                    txtDatiInOut_VARIABILE = txtDatiInOut_VARIABILE.Substring(0, 45) + " 0" + txtDatiInOut_VARIABILE.Substring(46, txtDatiInOut_VARIABILE.Length - 46)
                    txtDatiInOut_VARIABILE = txtDatiInOut_VARIABILE + " 00 00 00000 000"
                End If

                ' Extra trailing fields are cut off so the reply is exactly 106 characters. A
                ' reply shorter than 106 makes Substring throw, which the Catch just below
                ' handles.
                If FirmwareMAIN = "00030.66" Then
                    txtDatiInOut_VARIABILE = txtDatiInOut_VARIABILE.Substring(0, 106)
                End If

                If FirmwareMAIN = "00012.11" Then
                    '00012.11 Modificato per via di 46,3 che diventa 46,30 (QPIGSBM corretto e' 4 caratteri invece di 5)
                    '          1         2         3         4         5         6         7         8         9         0         1         2         
                    '0123456789012345678901234567890123456789012345678901234567890123456789012345678901234567890123456789012345678901234567890123456789
                    '---.----,----,---.-,---,----.--,-----,-----,--,---,**,***,*.***,*** ,***,- **,- ***,- ***,***,***,-*,-**,***,-**,***,**,***,1111            
                    '222,0 46,3,228,4 23 51,83 00000 000 1106
                    txtDatiInOut_VARIABILE = txtDatiInOut_VARIABILE.Substring(0, 45) + " 0" + txtDatiInOut_VARIABILE.Substring(46, txtDatiInOut_VARIABILE.Length - 46)
                    txtDatiInOut_VARIABILE = txtDatiInOut_VARIABILE + " 00 00 00000 000"
                End If

            Catch ex As Exception
                SCS("QPIGS - firmware - " + ex.Message)
                Exit Sub
            End Try

            ' Every later offset assumes this exact length. Firmwares with no branch above are not
            ' reshaped, so their raw reply must already be 106 characters long.
            If txtDatiInOut_VARIABILE.Length <> 106 Then
                txtDatiInOut_FORECOLOR = Rosso
                txtDatiInOut.ForeColor = txtDatiInOut_FORECOLOR
                ErroriStringaErrata = ErroriStringaErrata + 1
                lblErroriStringaErrata_VISIBILE = True
                Exit Sub
            End If


            ' The en-US culture fixes "." as the decimal separator whatever the system locale is.
            ' A zero reading shows the red tower icon. The sound timer starts only on the first
            ' zero after a nonzero reading, because PassatoPerAllarmeNoEnel latches, and only when
            ' CheckSuonoEnel is 1. Any nonzero reading clears the latch and stops the timer.
            QPIGS_2 = Double.Parse(txtDatiInOut_VARIABILE.Substring(0, 5), New System.Globalization.CultureInfo("en-US"))
            If QPIGS_2 = 0 Then
                If PassatoPerAllarmeNoEnel = False Then
                    If CheckSuonoEnel = 1 Then
                        TimerSuonoNoEnel_ABILITATO = True
                    End If
                End If
                TraliccioNero_VISIBILE = False
                TraliccioRosso_VISIBILE = True
                PassatoPerAllarmeNoEnel = True
            Else
                TraliccioNero_VISIBILE = True
                TraliccioRosso_VISIBILE = False
                TimerSuonoNoEnel_ABILITATO = False
                PassatoPerAllarmeNoEnel = False
            End If

            ' Columns 6–9, 11–15 and 17–20 of the normalised reply, all parsed with the same en-US
            ' culture.
            QPIGS_3 = Double.Parse(txtDatiInOut_VARIABILE.Substring(6, 4), New System.Globalization.CultureInfo("en-US"))
            QPIGS_4 = Double.Parse(txtDatiInOut_VARIABILE.Substring(11, 5), New System.Globalization.CultureInfo("en-US"))
            QPIGS_5 = Double.Parse(txtDatiInOut_VARIABILE.Substring(17, 4), New System.Globalization.CultureInfo("en-US"))

            ' Columns 27–30. The value feeds both the overload test below and the Surplus
            ' calculation further down.
            QPIGS_7 = txtDatiInOut_VARIABILE.Substring(27, 4)

            ' These four flags are raised by the first reply that gets this far, and this routine
            ' never clears them.
            If Not GraficoDinamicoPartito Then
                GraficoDinamicoPartito = True
            End If

            If Not BMV_Partito Then
                BMV_Partito = True
            End If

            If Not LITIO_Partito Then
                LITIO_Partito = True
            End If

            If Not PYL_Partito Then
                PYL_Partito = True
            End If

            If ImpiantoParallelo = 1 Then

            End If

            ' Uses the same latch pattern as above. The red colour, the overload picture and the
            ' optional sound timer are set only on the first reading over VIATOR_SogliaWatt.
            ' Everything is reset as soon as the sum drops back to the threshold or below.
            If QPIGS_7 + QPGS_1_K > VIATOR_SogliaWatt Then
                If PassatoPerAllarmeOVERLOAD = False Then
                    lblQPIGS_7_bis_COLORE = Rosso
                    pctOverload_VISIBILE = True
                    If CheckSuonoOverload = 1 Then
                        TimerSuonoOverload_ABILITATO = True
                    End If
                End If
                PassatoPerAllarmeOVERLOAD = True
            Else
                PassatoPerAllarmeOVERLOAD = False
                TimerSuonoOverload_ABILITATO = False
                lblQPIGS_7_bis_COLORE = BluScuro
                pctOverload_VISIBILE = False
            End If

            QPIGS_8 = txtDatiInOut_VARIABILE.Substring(32, 3)

            ' Mid is 1-based, so this takes zero-based columns 36–38. QPIGS_9_Minuto holds the
            ' highest value seen, and this routine only ever raises it.
            QPIGS_9 = Mid(txtDatiInOut_VARIABILE, 37, 3)
            If QPIGS_9 > QPIGS_9_Minuto Then
                QPIGS_9_Minuto = QPIGS_9
            End If

            ' Columns 40–44 are parsed as a number. The pieces below keep the integer part
            ' (40–41), the digit at 43 and the trimmed text 40–43 for display.
            QPIGS_10 = Double.Parse(txtDatiInOut_VARIABILE.Substring(40, 5), New System.Globalization.CultureInfo("en-US"))

            QPIGS_10_INT = txtDatiInOut_VARIABILE.Substring(40, 2)
            QPIGS_10_DEC = txtDatiInOut_VARIABILE.Substring(43, 1)
            QPIGS_10_Stringa = Trim(txtDatiInOut_VARIABILE.Substring(40, 4))

            ' Mid(…, 47, 3) is zero-based columns 46–48. These start one character after the slot
            ' the " 0" insertion at index 45 fills in the reshaped layouts.
            QPIGS_11 = Mid(txtDatiInOut_VARIABILE, 47, 3)

            If QPIGS_11 + QPIGS_PAR_AC <> 0 Then
                lblQPIGS_11_bis_VISIBILE = True
            Else
                lblQPIGS_11_bis_VISIBILE = False
            End If

            ' Columns 50–52. QPIGS_12_PYL scales the value by 0.9, so 80 becomes 72.
            QPIGS_12 = txtDatiInOut_VARIABILE.Substring(50, 3)
            QPIGS_12_PYL = QPIGS_12 * 0.9

            ' Values from 0 to 25 show the label and values above 25 hide it. A negative value
            ' leaves the flag as it was.
            If QPIGS_12 >= 0 And QPIGS_12 <= 25 Then
                lblQPIGS_12_RELE_VISIBILE = True
            End If

            If QPIGS_12 > 25 Then
                lblQPIGS_12_RELE_VISIBILE = False
            End If

            ' By default four columns (54–57) are taken. The listed firmwares take only three
            ' (54–56).
            QPIGS_13 = txtDatiInOut_VARIABILE.Substring(54, 4)
            Select Case FirmwareMAIN

                Case "00004.12", "00004.14", "00004.24", "00006.11", "00006.13", "00006.16", "00015.52", "00015.61", "00015.70", "00015.76", "00015.84", "00002.42", "00002.24", "00004.23"
                    QPIGS_13 = txtDatiInOut_VARIABILE.Substring(54, 3)

            End Select

            ' The character at index 61 chooses the parse. Without a "." there, columns 59–62 go
            ' through CDbl, which follows the current culture. With a "." there, a leading "0" at
            ' 59 is skipped, so "02.3" is parsed as "2.3" → 2.3; otherwise "12.3" → 12.3.
            If InStr(txtDatiInOut_VARIABILE.Substring(61, 1), ".") = 0 Then
                QPIGS_14 = CDbl(txtDatiInOut_VARIABILE.Substring(59, 4))
            End If

            If InStr(txtDatiInOut_VARIABILE.Substring(61, 1), ".") <> 0 Then
                If InStr(txtDatiInOut_VARIABILE.Substring(59, 1), "0") <> 0 Then
                    QPIGS_14 = Double.Parse(txtDatiInOut_VARIABILE.Substring(60, 3), New System.Globalization.CultureInfo("en-US"))
                Else
                    QPIGS_14 = Double.Parse(txtDatiInOut_VARIABILE.Substring(59, 4), New System.Globalization.CultureInfo("en-US"))
                End If
            End If

            ' Above 10, the value is derived as QPIGS_21_TOT / QPIGS_10 rounded to one decimal,
            ' for example 1200 / 50 → 24.0. QPIGS_21_TOT is only recomputed further down, so this
            ' uses the total from the previous reply.
            If QPIGS_10 > 10 Then
                QPIGS_14_TreRegolatori = QPIGS_21_TOT / QPIGS_10
                QPIGS_14_TreRegolatori = Math.Round(QPIGS_14_TreRegolatori, 1)
            Else
                QPIGS_14_TreRegolatori = QPIGS_14
            End If

            ' Columns 64–68, with the integer part taken from 64–66 and the decimal digit from 68.
            QPIGS_15 = Double.Parse(txtDatiInOut_VARIABILE.Substring(64, 5), New System.Globalization.CultureInfo("en-US"))
            QPIGS_15_INT = txtDatiInOut_VARIABILE.Substring(64, 3)
            QPIGS_15_DEC = txtDatiInOut_VARIABILE.Substring(68, 1)

            ' A new daily maximum records its HH:mm time and calls REGISTRA_PICCHI_GIORNALIERI. It
            ' happens only when the reading strictly beats the stored peak, so equal readings
            ' never call it again.
            If QPIGS_15 > PiccoVoltGiorno_Reg_1 Then
                lblPiccoVoltGiorno_Reg_1_VISIBILE = True
                PiccoVoltGiorno_Reg_1 = QPIGS_15
                OrarioPiccoVoltGiorno_Reg_1 = Format(Now, "HH:mm")
                REGISTRA_PICCHI_GIORNALIERI()
            End If

            If QPIGS_15 > PiccoVoltMinuto_Reg_1 Then
                PiccoVoltMinuto_Reg_1 = QPIGS_15
            End If

            If PiccoVoltGiorno_Reg_1 > 0 Then
                pctPicchi_VISIBILE = True
            End If

            ' The display string stays "000.0" unless the integer part is above zero. In that case
            ' the raw five columns are shown instead.
            QPIGS_15_Stringa = "000.0"

            If QPIGS_15_INT > 0 Then
                QPIGS_15_Stringa = txtDatiInOut_VARIABILE.Substring(64, 5)
                lblQPIGS_15_VISIBILE = True
            Else
                lblQPIGS_15_VISIBILE = False
            End If

            ' Columns 76–80. Both zero and nonzero values update the label flag, through the two
            ' separate tests below.
            QPIGS_17 = txtDatiInOut_VARIABILE.Substring(76, 5)

            If ImpiantoParallelo = 1 Then

            End If

            ' The threshold check runs only when it is enabled and the battery is not already
            ' flagged red. Below SogliaC_Ampere it stops the yellow timer, clears both colour
            ' states and reloads the countdown from SogliaC_Isteresi. At or above the threshold it
            ' keeps the timer enabled and asks for the threshold action once
            ' TempoDelTimerGialloSogliaC has reached 0.
            If QPIGS_17 <> 0 Then
                lblQPIGS_17_bis_VISIBILE = True
                '*********************************************************************************************************
                ' SOGLIA C CORRENTE LASCIATA STRAPPATA (ARRIVA DA QPIGS) 
                '*********************************************************************************************************
                If SogliaC_Abilitata = 1 And SogliaC_BatteriaRossa = 0 Then
                    If QPIGS_17 < SogliaC_Ampere Then
                        TimerGialloPrimaDiSogliaC_ABILITATO = False
                        SogliaC_BatteriaGialla = 0
                        SogliaC_BatteriaRossa = 0
                        TempoDelTimerGialloSogliaC = SogliaC_Isteresi
                    End If
                    If Not (QPIGS_17 < SogliaC_Ampere) Then
                        TimerGialloPrimaDiSogliaC_ABILITATO = True
                        If TempoDelTimerGialloSogliaC = 0 And SogliaC_BatteriaRossa = 0 Then
                            Provenienza = "RICHIESTA_SOGLIA_C"
                        End If
                    End If
                End If
            End If

            If QPIGS_17 = 0 Then
                lblQPIGS_17_bis_VISIBILE = False
            End If

            ' Eight columns, 82–89, are stored as they are. QPIGS_b86 is their fourth character,
            ' which is index 85 of the reply.
            QPIGS_18 = txtDatiInOut_VARIABILE.Substring(82, 8)
            QPIGS_b86 = QPIGS_18.Substring(3, 1)

            ' Columns 97–101. When this reads 0 but QPIGS_14 is positive, the value is rebuilt as
            ' CInt(QPIGS_10 * QPIGS_14), which rounds half to even. For example 52.4 × 5.0 gives
            ' 262.
            QPIGS_21 = txtDatiInOut_VARIABILE.Substring(97, 5)
            If QPIGS_21 = 0 And QPIGS_14 > 0 Then
                QPIGS_21 = CInt(QPIGS_10 * QPIGS_14)
            End If
            If ImpiantoTotWattPannelli <> 0 Then
                If QPIGS_21 > ImpiantoTotWattPannelli Then
                    QPIGS_21 = 10
                End If
            End If

            ' Follows the same peak logic as above, with the daily peak time-stamped and saved
            ' only on a strict increase.
            If QPIGS_21 > PiccoWattGiorno_Reg_1 Then
                lblPiccoWattGiorno_Reg_1_VISIBILE = True
                PiccoWattGiorno_Reg_1 = QPIGS_21
                OrarioPiccoWattGiorno_Reg_1 = Format(Now, "HH:mm")
                REGISTRA_PICCHI_GIORNALIERI()
            End If

            If QPIGS_21 > PiccoWattMinuto_Reg_1 Then
                PiccoWattMinuto_Reg_1 = QPIGS_21
            End If

            ' 15/06/2015
            ' Non sto qui a chiedermi Q21_TOT o QPIGS_21_TOT.
            ' So che QPIGS_21 potrebbe essere inattendibile (potrebbe aumentare quando si accende l'inverter da 800W in ingresso 
            ' (250 watt) e uscita 650 watt (170+170+170+140)

            QPIGS_21_TOT = QPIGS_21 + QPIGS2_5 + QPIGS2_12

            ' The total just computed adds this reply's QPIGS_21 to QPIGS2_5 and QPIGS2_12, which
            ' come from other replies. Both labels show only when the total is positive.
            If QPIGS_21_TOT > 0 Then
                lblQPIGS_21_VISIBILE = True
                lblPV_WTOT_VISIBILE = True
            Else
                lblQPIGS_21_VISIBILE = False
                lblPV_WTOT_VISIBILE = False
            End If

            ' The first operand comes from the label's current text through CInt, so non-numeric
            ' text throws and is reported by the outer Catch. For example 1500 − 900 − 200 = 400
            ' is shown in green and stored as QPIGS_SurplusPositivo. 800 − 900 − 200 = −300 is
            ' shown in red as 300, with 0 stored. When the label reads 0, none of these flags
            ' change.
            Surplus = CInt(lblPV_WTOT.Text) - QPIGS_7 - QPGS_1_K
            If CInt(lblPV_WTOT.Text) <> 0 Then
                If Surplus > 0 Then
                    lblSurplus_bis_FORECOLOR = Verde
                    lblSurplus_bis_VISIBILE = True
                    QPIGS_SurplusPositivo = Surplus
                End If
                If Surplus < 0 Then
                    lblSurplus_bis_FORECOLOR = Rosso
                    Surplus = Math.Abs(Surplus)
                    lblSurplus_bis_VISIBILE = True
                    QPIGS_SurplusPositivo = 0
                End If
                If Surplus = 0 Then
                    lblSurplus_bis_VISIBILE = False
                    QPIGS_SurplusPositivo = 0
                End If
            End If

            ' A single character at index 103. Only "1" shows the float picture.
            QPIGS_22 = txtDatiInOut_VARIABILE.Substring(103, 1)
            If QPIGS_22 = 1 Then
                pctFloat1_VISIBILE = True
            Else
                pctFloat1_VISIBILE = False
            End If

            QPIGS_b105 = txtDatiInOut_VARIABILE.Substring(104, 1)

            ' This is reached only after a fully parsed reply, so any earlier Exit Sub or
            ' exception skips the per-reading totals.
            PassatoDaQpigs = 1
            QPIGS_SOMMATORIE_AD_OGNI_LETTURA()

            Exit Sub

        Catch ex As Exception
            ' Parse failures such as FormatException from the column slices end up here. Unlike a
            ' wrong length, they do not add to ErroriStringaErrata.
            SCS("QPIGS - fine routine - " + ex.Message)
        End Try

    End Sub

End Class
