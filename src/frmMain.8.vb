' Turns the reply text held in txtDatiInOut_VARIABILE into the shared QPIRI_* fields and into the
' visibility and error flags the form reads. The text is cleaned, passed through CORREZIONE_QPIRI
' and accepted only at a few fixed lengths. It is then either appended to a per-firmware log file
' or cut at fixed character offsets, which move by one character when FirmwareMAIN is 00082.01 or
' 00082.04. The regulator count is worked out once, guarded by PassatoPerChiedereQtyRegolatori,
' and the mode character sets the parallel or three-phase flags.
Imports System.Globalization

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works in place on the shared txtDatiInOut_VARIABILE, so the raw reply must be stored there
    ''' before the call; most failures are reported through SCS, and fields assigned before the
    ''' failure keep their new values.
    ''' </summary>
    Public Sub DECODIFICA_QPIRI()
        Try

            Dim BfrCorrection1 As String

            ' Every "P" is turned into "0" in a copy; the copy replaces the original only after
            ' the check below passes.
            BfrCorrection1 = Replace(txtDatiInOut_VARIABILE, "P", "0") '( se presente il primo carattere è "P" che sta diventando permanente quando non si hanno PV
            ' A "(" at index 0, or no "(" at all, lets decoding go on; one found later, as in
            ' "AB(", makes the call return with nothing changed.
            If txtDatiInOut_VARIABILE.IndexOf("(") > 0 Then Exit Sub

            txtDatiInOut_VARIABILE = BfrCorrection1
            ' The corrected text is read back from TestoQPIRIfinale, so this call must stay before
            ' the next line.
            CORREZIONE_QPIRI(txtDatiInOut_VARIABILE)
            txtDatiInOut_VARIABILE = TestoQPIRIfinale

            ' Only lengths 94, 97, 98, 99, 100 and 104 pass; any other length turns the text box
            ' red, counts one bad string, shows its label and reports the length before returning.
            Select Case txtDatiInOut_VARIABILE.Length
                Case 94
                Case 97
                Case 98
                Case 100
                Case 99
                Case 104
                Case Else
                    txtDatiInOut_FORECOLOR = Rosso
                    txtDatiInOut.ForeColor = txtDatiInOut_FORECOLOR
                    ErroriStringaErrata = ErroriStringaErrata + 1
                    lblErroriStringaErrata_VISIBILE = True
                    MsgBox("errore QPIRI" & txtDatiInOut_VARIABILE.Length)
                    Exit Sub
            End Select

            ' A reply of accepted length clears the missing-connection counter and is kept in
            ' QPIRIperParamentriVolt.
            ErroriMancataConnessione = 0
            QPIRIperParamentriVolt = txtDatiInOut_VARIABILE
            '-------------------------------------------registrazione FIRMWARE in file txt info_NuovoFirmware----------------
            Dim OradaStampare As String
            ' While FirmwareInLista is 0 the reply is only appended, with an Italian-format
            ' timestamp, to info_<FirmwareMAIN>.txt through file number 2, and no field is
            ' decoded.
            If FirmwareInLista = 0 Then
                OradaStampare = Format(Now.ToString("G", New CultureInfo("it-IT")), "")
                FileOpen(CInt(2), "info_" & FirmwareMAIN & ".txt", OpenMode.Append, OpenAccess.Write, OpenShare.Shared)
                WriteLine(2, OradaStampare & " - " & "QPIRI " & txtDatiInOut_VARIABILE & "")
                FileClose(2)
                Exit Sub
            End If
            '------------------------------------------fine registrazione FIRMWARE in file txt info_NuovoFirmware----------------
            '---------------------------------
            'QPIRI #18 Output Source Priority (POP00 = Utility first, POP01 = Solar first, POP02 = SBU first)
            Try
                ' An out-of-range slice here makes the method return silently, unlike the blocks
                ' below.
                QPIRI_18 = txtDatiInOut_VARIABILE.Substring(73, 1)
            Catch ex As Exception
                Exit Sub
            End Try
            '---------------------------------
            'QPIRI #19 Battery Type
            Select Case FirmwareMAIN ' problemi firmware 00082.xx perché non fanno uscire il 5 posto: appare solo il 4
                Case "00082.01", "00082.04"
                    ' These two firmwares read the battery type one character earlier, at index 74
                    ' instead of 75.
                    QPIRI_19 = txtDatiInOut_VARIABILE.Substring(74, 1)
                Case Else
                    QPIRI_19 = txtDatiInOut_VARIABILE.Substring(75, 1)
            End Select
            '---------------------------------
            'QPIRI #10 Batteria float
            'QPIRI #11 Batteria carica del carica batterie
            'QPIRI #16 Solo Carica Solare
            Try
                ' Fields 10 to 14 use the same offsets in both branches; the 00082 branch reads
                ' fields 15, 16 and 17 one character longer each (3, 4 and 2 characters instead of
                ' 2, 3 and 1).
                Select Case FirmwareMAIN ' problemi firmware 00082.xx perché non fanno uscire il 5 posto: appare solo il 4
                    Case "00082.01", "00082.04"
                        'Se il Firmware è 00082.xx va sottratto un carattere al valore del carattere dopo 43 e negli app successivi
                        QPIRI_10 = txtDatiInOut_VARIABILE.Substring(42, 4)
                        ' en-US parsing fixes "." as the decimal separator, so "54.0" reads as
                        ' 54.0 whatever the machine culture.
                        QPIRI_10_DOU = Double.Parse(txtDatiInOut_VARIABILE.Substring(42, 4), New CultureInfo("en-US"))
                        QPIRI_11 = txtDatiInOut_VARIABILE.Substring(47, 4)
                        QPIRI_12 = txtDatiInOut_VARIABILE.Substring(52, 4)
                        QPIRI_13 = txtDatiInOut_VARIABILE.Substring(57, 4)
                        QPIRI_14 = txtDatiInOut_VARIABILE.Substring(62, 1)
                        QPIRI_15 = txtDatiInOut_VARIABILE.Substring(64, 3)
                        QPIRI_16 = txtDatiInOut_VARIABILE.Substring(67, 4)
                        QPIRI_17 = txtDatiInOut_VARIABILE.Substring(71, 2)
                    Case Else
                        QPIRI_10 = txtDatiInOut_VARIABILE.Substring(42, 4)
                        QPIRI_10_DOU = Double.Parse(txtDatiInOut_VARIABILE.Substring(42, 4), New CultureInfo("en-US"))
                        QPIRI_11 = txtDatiInOut_VARIABILE.Substring(47, 4)
                        QPIRI_12 = txtDatiInOut_VARIABILE.Substring(52, 4)
                        QPIRI_13 = txtDatiInOut_VARIABILE.Substring(57, 4)
                        QPIRI_14 = txtDatiInOut_VARIABILE.Substring(62, 1)
                        QPIRI_15 = txtDatiInOut_VARIABILE.Substring(64, 2)
                        QPIRI_16 = txtDatiInOut_VARIABILE.Substring(67, 3)
                        QPIRI_17 = txtDatiInOut_VARIABILE.Substring(71, 1)
                End Select
            Catch ex As Exception
                ' Unlike the other error paths, a failure in this block logs the message and then
                ' stops the whole application with End.
                SCS("QPIRI 4770 - " & ex.Message)
                End
            End Try

            '-------------------------------------------------------------------------------_
            'QPIRI #21 Numero Regolatori_____________________________________
            If PassatoPerChiedereQtyRegolatori = False Then
                QtyRegolatori = 0
                'uso la lunghezza della stringa come disccriminante
                Select Case FirmwareMAIN
                    Case "00082.01", "00082.04"
                        QPIRI_21 = txtDatiInOut_VARIABILE.Substring(80, 2)
                    Case Else
                        QPIRI_21 = txtDatiInOut_VARIABILE.Substring(79, 2)
                End Select

                ' The two characters are compared as numbers, so "01" matches Case 1 and "20"
                ' gives three regulators; non-numeric text raises an error caught at the bottom,
                ' leaving the flag unset so the next reply is tried again.
                Select Case QPIRI_21
                    Case 1
                        QtyRegolatori = 1
                        ' For these firmwares a reported 1 is taken as two regulators.
                        If FirmwareMAIN = "00046.04" Or FirmwareMAIN = "00046.05" Or FirmwareMAIN = "00072.02" Or FirmwareMAIN = "00082.01" Or FirmwareMAIN = "00082.04" Then
                            QtyRegolatori = 2
                        End If
                        PassatoPerChiedereQtyRegolatori = True
                    Case 10
                        QtyRegolatori = 1  ' Dove??
                        PassatoPerChiedereQtyRegolatori = True
                    Case 11
                        QtyRegolatori = 2
                        PassatoPerChiedereQtyRegolatori = True
                    Case 20
                        QtyRegolatori = 3
                        PassatoPerChiedereQtyRegolatori = True
                    Case 0
                        SCS(QPIRI_21 & " - valore del numero dei regolatori uguale a 0 - controllare QPIRI 79-80")
                        QtyRegolatori = 0
                        ' A zero is logged but, for these three firmwares, still counted as two
                        ' regulators.
                        If FirmwareMAIN = "00045.01" Or FirmwareMAIN = "00045.04" Or FirmwareMAIN = "00045.06" Then
                            QtyRegolatori = 2
                        End If
                        PassatoPerChiedereQtyRegolatori = True
                    Case Else
                        SCS(QPIRI_21 & " - valore del numero dei regolatori indefinito - controllare QPIRI 79-80")
                        QtyRegolatori = 1
                        PassatoPerChiedereQtyRegolatori = True
                End Select
            End If
            '----------------------------------------

            '-----QPIRI #23 mode operation (parallelo) [valori che può assumere sono]--------------------
            '1 = parallel output; 2 = Phase 1 of 3 Phase output; 3 = Phase 2 of 3 Phase output; 4 = Phase 3 of 3 Phase output
            QPIRI_23 = txtDatiInOut_VARIABILE.Substring(84, 1)
            ' The single mode character is compared as a number: "1" marks a parallel system and
            ' "2" to "4" a three-phase one below, so one reply can never set both flags.
            If QPIRI_23 = 1 Then
                ImpiantoParallelo = 1
                pctPann_Par_VISIBILE = True

            Else
                ImpiantoParallelo = 0
                pctPann_Par_VISIBILE = False
            End If
            '------------------------------------------------------------------------------------------
            'QPIRI #24 nominal grid current (Trifase)
            Select Case QPIRI_23
                Case 2
                    ImpiantoTrifase = 1
                    TipoDiFase = "L1"
                    pctPann_Tri_VISIBILE = True
                Case 3
                    ImpiantoTrifase = 1
                    TipoDiFase = "L2"
                    pctPann_Tri_VISIBILE = True
                Case 4
                    ImpiantoTrifase = 1
                    TipoDiFase = "L3"
                    pctPann_Tri_VISIBILE = True
                ' Any other value, including 1, clears the three-phase state and the phase label.
                Case Else
                    ImpiantoTrifase = 0
                    TipoDiFase = ""
                    pctPann_Tri_VISIBILE = False
            End Select

            Select Case FirmwareMAIN ' problemi firmware 00082.xx perché non fanno uscire il 5 posto: appare solo il 4
                Case "00082.01", "00082.04"
                    'Se il Firmware è 00082.xx va sottratto un carattere al valore del carattere dopo 43 e negli app successivi
                    QPIRI_24 = txtDatiInOut_VARIABILE.Substring(87, 4)
                    QPIRI_24_DOU = Double.Parse(txtDatiInOut_VARIABILE.Substring(87, 4), New CultureInfo("en-US"))
                    QPIRI_26 = txtDatiInOut_VARIABILE.Substring(94, 1)
                Case Else
                    QPIRI_24 = txtDatiInOut_VARIABILE.Substring(86, 4)
                    QPIRI_24_DOU = Double.Parse(txtDatiInOut_VARIABILE.Substring(86, 4), New CultureInfo("en-US"))
                    QPIRI_26 = txtDatiInOut_VARIABILE.Substring(93, 1)
            End Select

            ' Field 27 exists only in 98-character replies, as their last three characters; every
            ' other accepted length leaves it empty.
            If txtDatiInOut_VARIABILE.Length = 98 Then
                QPIRI_27 = txtDatiInOut_VARIABILE.Substring(95, 3)
            Else
                QPIRI_27 = String.Empty
            End If

        Catch ex As Exception
            ' Any other failure is logged with its message, and the method returns without undoing
            ' fields already set.
            SCS("QPIRI - " & ex.Message)
        End Try
    End Sub

End Class
