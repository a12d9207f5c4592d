' Two routines branch on the firmware string in Variabili.FirmwareMAIN. The first parses a
' fixed-width reply held in Variabili.txtDatiInOut_VARIABILE into register 2 and register 3
' voltage and power fields. It keeps daily peak values with their HH:mm times, then runs
' QPIGS_2_SOMMATORIE_AD_OGNI_LETTURA. The second reshapes a QPIRI text by inserting, removing,
' replacing or truncating characters, pads two known short lengths, and leaves the result in
' Variabili.TestoQPIRIfinale. Both work only through shared Variabili state.
Imports System.Globalization
Imports System.Management

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A reply of the wrong length is shown in red, counted in ErroriStringaErrata and skipped. In
    ''' that case ErroriMancataConnessione is not reset and no summation runs.
    ''' </summary>
    Sub DECODIFICA_QPIGS2()
        Try

            ' These five firmware strings send a short 17-character layout. Every other firmware
            ' is parsed as the 70-character layout.
            If Variabili.FirmwareMAIN = "00046.04" Or Variabili.FirmwareMAIN = "00046.05" Or Variabili.FirmwareMAIN = "00072.02" Or Variabili.FirmwareMAIN = "00082.01" Or Variabili.FirmwareMAIN = "00082.04" Then

                ' All the Substring offsets below assume exactly this length, so any other length
                ' is treated as a bad string rather than parsed.
                If Not Len(Variabili.txtDatiInOut_VARIABILE) = 17 Then
                    Variabili.txtDatiInOut_FORECOLOR = Variabili.Rosso
                    txtDatiInOut.ForeColor = Variabili.txtDatiInOut_FORECOLOR
                    Variabili.ErroriStringaErrata = Variabili.ErroriStringaErrata + 1
                    Variabili.lblErroriStringaErrata_VISIBILE = True
                    Exit Sub
                End If

                ' The counter is cleared only once a correctly sized reply has arrived.
                Variabili.ErroriMancataConnessione = 0

                ' Characters 5–10 hold a voltage with its decimal point. The en-US culture makes
                ' "." the separator on any system, so "0123.4" parses to 123.4.
                Dim PiccoTensione As Double = Double.Parse(Variabili.txtDatiInOut_VARIABILE.Substring(5, 6), New System.Globalization.CultureInfo("en-US"))
                ' This is the integer part of the same field, and the next line takes the digit
                ' after the point. For "0123.4" that gives 123 and "4".
                Variabili.txtPV2_V_int = CInt(Variabili.txtDatiInOut_VARIABILE.Substring(5, 4))
                Variabili.txtPV2_V_dec = Variabili.txtDatiInOut_VARIABILE.Substring(10, 1)
                Variabili.QPIGS2_5 = CInt(Variabili.txtDatiInOut_VARIABILE.Substring(11, 5))
                ' Readings above 4500 are replaced by 10 so they can never become the daily power
                ' peak; for example 5000 becomes 10.
                If Variabili.QPIGS2_5 > 4500 Then Variabili.QPIGS2_5 = 10
                ' Each new maximum stamps the current time and calls REGISTRA_PICCHI_GIORNALIERI.
                ' That call can happen several times within one reading.
                If Variabili.QPIGS2_5 > Variabili.PiccoWattGiorno_Reg_2 Then
                    Variabili.PiccoWattGiorno_Reg_2 = Variabili.QPIGS2_5
                    Variabili.OrarioPiccoWattGiorno_Reg_2 = Format(Now, "HH:mm")
                    REGISTRA_PICCHI_GIORNALIERI()
                End If

                If PiccoTensione > Variabili.PiccoVoltGiorno_Reg_2 Then
                    Variabili.PiccoVoltGiorno_Reg_2 = PiccoTensione
                    Variabili.OrarioPiccoVoltGiorno_Reg_2 = Format(Now, "HH:mm")
                    REGISTRA_PICCHI_GIORNALIERI()
                End If

                If Variabili.PiccoVoltGiorno_Reg_2 > 0 Then Variabili.pctPicchi_VISIBILE = True

                ' Summation happens only after every field in this layout has parsed.
                QPIGS_2_SOMMATORIE_AD_OGNI_LETTURA()
            Else

                If Not Len(Variabili.txtDatiInOut_VARIABILE) = 70 Then
                    Variabili.txtDatiInOut_FORECOLOR = Variabili.Rosso
                    txtDatiInOut.ForeColor = Variabili.txtDatiInOut_FORECOLOR
                    Variabili.ErroriStringaErrata = Variabili.ErroriStringaErrata + 1
                    Variabili.lblErroriStringaErrata_VISIBILE = True
                    Exit Sub
                End If

                Variabili.ErroriMancataConnessione = 0

                ' The voltage field sits at the same offset in both layouts.
                Dim PiccoTensione As Double = Double.Parse(Variabili.txtDatiInOut_VARIABILE.Substring(5, 6), New System.Globalization.CultureInfo("en-US"))
                Variabili.txtPV2_V_int = CInt(Variabili.txtDatiInOut_VARIABILE.Substring(5, 4))
                Variabili.txtPV2_V_dec = Variabili.txtDatiInOut_VARIABILE.Substring(10, 1)

                ' A second voltage field at characters 46–51 feeds the register 3 voltage peak.
                Dim PiccoTensione_bat As Double = Double.Parse(Variabili.txtDatiInOut_VARIABILE.Substring(46, 6), New System.Globalization.CultureInfo("en-US"))
                Variabili.txtPV3_V_int = CInt(Variabili.txtDatiInOut_VARIABILE.Substring(46, 4))
                Variabili.txtPV3_V_dec = Variabili.txtDatiInOut_VARIABILE.Substring(51, 1)

                ' In this layout the register 2 power is at index 17, not 11 as in the short
                ' layout.
                Variabili.QPIGS2_5 = CInt(Variabili.txtDatiInOut_VARIABILE.Substring(17, 5))
                If Variabili.QPIGS2_5 > 4500 Then Variabili.QPIGS2_5 = 10
                If Variabili.QPIGS2_5 > Variabili.PiccoWattGiorno_Reg_2 Then
                    Variabili.PiccoWattGiorno_Reg_2 = Variabili.QPIGS2_5
                    Variabili.OrarioPiccoWattGiorno_Reg_2 = Format(Now, "HH:mm")
                    REGISTRA_PICCHI_GIORNALIERI()
                End If

                If PiccoTensione > Variabili.PiccoVoltGiorno_Reg_2 Then
                    Variabili.PiccoVoltGiorno_Reg_2 = PiccoTensione
                    Variabili.OrarioPiccoVoltGiorno_Reg_2 = Format(Now, "HH:mm")
                    REGISTRA_PICCHI_GIORNALIERI()
                End If

                If Variabili.PiccoVoltGiorno_Reg_2 > 0 Then Variabili.pctPicchi_VISIBILE = True

                ' These are single-digit values at indexes 23 and 24. A non-digit there throws and
                ' ends the method through the Catch.
                Variabili.QPIGS2_6_b24 = CInt(Variabili.txtDatiInOut_VARIABILE.Substring(23, 1))
                Variabili.QPIGS2_6_b25 = CInt(Variabili.txtDatiInOut_VARIABILE.Substring(24, 1))

                ' Register 3 power follows the same 4500 cap and peak rules as register 2.
                Variabili.QPIGS2_12 = CInt(Variabili.txtDatiInOut_VARIABILE.Substring(59, 5))
                If Variabili.QPIGS2_12 > 4500 Then Variabili.QPIGS2_12 = 10
                If Variabili.QPIGS2_12 > Variabili.PiccoWattGiorno_Reg_3 Then
                    Variabili.PiccoWattGiorno_Reg_3 = Variabili.QPIGS2_12
                    Variabili.OrarioPiccoWattGiorno_Reg_3 = Format(Now, "HH:mm")
                    REGISTRA_PICCHI_GIORNALIERI()
                End If
                If PiccoTensione_bat > Variabili.PiccoVoltGiorno_Reg_3 Then
                    Variabili.PiccoVoltGiorno_Reg_3 = PiccoTensione_bat
                    Variabili.OrarioPiccoVoltGiorno_Reg_3 = Format(Now, "HH:mm")
                    REGISTRA_PICCHI_GIORNALIERI()
                End If
                If Variabili.PiccoVoltGiorno_Reg_3 > 0 Then Variabili.pctPicchi_VISIBILE = True

                ' Mid is 1-based. These three reads take indexes 0–3, 42–45 and 32–35.
                Variabili.QPIGS2_2 = CInt(Mid(Variabili.txtDatiInOut_VARIABILE, 1, 4))
                Variabili.QPIGS2_9 = CInt(Mid(Variabili.txtDatiInOut_VARIABILE, 43, 4))
                Variabili.QPIGS2_7 = CInt(Mid(Variabili.txtDatiInOut_VARIABILE, 33, 4))

                QPIGS_2_SOMMATORIE_AD_OGNI_LETTURA()
            End If

        Catch ex As Exception
            ' Fields assigned before the exception keep their new values. Only the message is
            ' logged.
            SCS("QPIGS2 -  " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The parameter is passed ByVal, so the caller's string is untouched; the corrected text is
    ''' returned only through Variabili.TestoQPIRIfinale.
    ''' </summary>
    Sub CORREZIONE_QPIRI(TestoQPIRIdaCorreggere As String)

        '-------------------------------------------CORREZIONE QPIRI------------------------------------------------------------------------
        Select Case Variabili.FirmwareMAIN
            Case "00002.42", "00002.24", "00004.12", "00004.14", "00004.24", "00006.11", "00006.13", "00006.16", "00006.30", "00012.25", "00015.61", "00015.70", "00015.76", "00015.84", "00052.20", "00052.25", "00006.23", "00004.23"             'manca 1 solo bit
                Dim numero As Integer = TestoQPIRIdaCorreggere.Length
                ' Keeps characters 0–65, inserts " 0" in place of character 66, and appends the
                ' rest. A 99-character text becomes 100. The input must have at least 67
                ' characters.
                TestoQPIRIdaCorreggere = TestoQPIRIdaCorreggere.Substring(0, 66) & " " & "0" & TestoQPIRIdaCorreggere.Substring(67, numero - 67)
            Case "00015.52", "00012.11"
                Dim numero As Integer = TestoQPIRIdaCorreggere.Length
                TestoQPIRIdaCorreggere = TestoQPIRIdaCorreggere.Substring(0, 66) & " " & "0" & TestoQPIRIdaCorreggere.Substring(67, numero - 67)
                ' Same insertion as above, then " 0 0" is appended, adding four more characters.
                TestoQPIRIdaCorreggere = TestoQPIRIdaCorreggere & " " & "0" & " " & "0"
            Case "00071.61", "00071.80", "00071.86", "00071.90", "00071.92", "00071.97"              'mancano diversi bit
                ' Cuts the text to 98 characters; it needs at least 98 to start with.
                TestoQPIRIdaCorreggere = TestoQPIRIdaCorreggere.Substring(0, 98)
            Case "00045.01", "00045.04", "00045.06", "00046.02"
                TestoQPIRIdaCorreggere = TestoQPIRIdaCorreggere.Substring(0, 98)
            Case "00046.04", "00046.05", "00072.02"
                Dim numero As Integer = TestoQPIRIdaCorreggere.Length
                ' Removes the single character at index 64, shortening the text by one.
                TestoQPIRIdaCorreggere = TestoQPIRIdaCorreggere.Substring(0, 64) & TestoQPIRIdaCorreggere.Substring(65, numero - 65)
            Case "00082.01", "00082.04"
                ' Every "10000" becomes "9999", one character shorter per occurrence, before the
                ' cut to 99.
                Dim Testo As String = Replace(TestoQPIRIdaCorreggere, "10000", "9999")
                TestoQPIRIdaCorreggere = Testo
                TestoQPIRIdaCorreggere = TestoQPIRIdaCorreggere.Substring(0, 99)
            ' Any other firmware passes through unchanged to the padding below.
            Case Else
        End Select

        ' A 93-character text gains "1" and a 92-character text gains " 1", so both end at 94. A
        ' text padded by the first check no longer matches the second.
        If TestoQPIRIdaCorreggere.Length = 93 Then TestoQPIRIdaCorreggere = TestoQPIRIdaCorreggere & "1"            'ripara il firmware 1715198909_86_dl_6130515104
        If TestoQPIRIdaCorreggere.Length = 92 Then TestoQPIRIdaCorreggere = TestoQPIRIdaCorreggere & " " & "1"            'ripara il firmware 1715198909_86_dl_6130515104

        Variabili.TestoQPIRIfinale = TestoQPIRIdaCorreggere
        '-------------------------------------------FINE CORREZIONE QPIRI------------------------------------------------------------------------

    End Sub

End Class
