' Decodes one text line held in BMV_Incoming, shaped as label, tab, value, carriage return, into
' the B1_ and B2_ fields. The form's picture, alarm-indicator and tooltip events are handled here
' too. DECOPEP_BMV tests each label in turn. The matching block strips tabs and carriage returns,
' cuts the label off by its length, scales the rest and clears BMV_Incoming, so at most one block
' acts per call. An AR line with a non-zero code calls DECODIFICA_AR_BMV, whose BMV_AR_TESTO then
' goes into the SCS_BMV message. Errors are logged through SCS, and every call, matched or not,
' adds one to LettureBmvNelMinuto.
Partial Public Class frmBMV702
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Expects BMV_Incoming to hold exactly one line, set before each call. Labels are tested with
    ''' the tab included, so "V" does not catch "VM" or "VS" lines, and "H1" does not catch "H10" to
    ''' "H18". A line whose label matches no block is left in BMV_Incoming untouched, but is still
    ''' counted.
    ''' </summary>
    Public Sub DECOPEP_BMV()

        ' If a conversion throws, control jumps to Catch before BMV_Incoming is cleared. The
        ' remaining blocks are then skipped, and the failed line stays in BMV_Incoming.
        Try

            ' The product id is cut out but not stored. The block only clears the line so that no
            ' later label test runs on it.
            If BMV_Incoming.StartsWith("PID" & vbTab) Then
                Dim Categoria As String
                Dim Valore As String
                ' Each block sets this to the length of its own label, here 3 for "PID". A wrong
                ' count would shift the cut and leave label letters in the value.
                Dim PosicCtegoria As Integer = 3

                Valore = BMV_Incoming
                ' Every tab is removed, not only the separator, so label and value run together:
                ' "V" tab "12650" CR becomes "V12650".
                Valore = BMV_Incoming.Replace(vbTab, "")
                Valore = Valore.Replace(vbCr, "")
                Categoria = Valore.Substring(0, PosicCtegoria)
                ' The length is the total minus the label, so the cut runs exactly to the end. For
                ' "V12650" the start is 1 and the length 5, giving "12650". A line holding only
                ' the label gives an empty value.
                Dim Risultato As String = Valore.Substring(PosicCtegoria, Valore.Length - Categoria.Length) 'VALORE
                BMV_Incoming = ""
            End If

            ' Single-letter label, so PosicCtegoria is 1.
            If BMV_Incoming.StartsWith("V" & vbTab) Then
                Dim Categoria As String
                Dim Valore As String
                Dim PosicCtegoria As Integer = 1

                Valore = BMV_Incoming
                Valore = BMV_Incoming.Replace(vbTab, "")
                Valore = Valore.Replace(vbCr, "")
                Categoria = Valore.Substring(0, PosicCtegoria)
                Dim Risultato As String = Valore.Substring(PosicCtegoria, Valore.Length - Categoria.Length) 'VALORE
                ' The raw value is divided by 1000 and rounded to two decimals: 12650 becomes
                ' 12.65. Text that cannot be read as a number throws and goes to Catch.
                B1_V_Num = Math.Round((CType(Risultato, Double) / 1000), 2)
                ' Keeps the highest V seen in B1_V_Num_PiccoMinuto. This method only ever raises
                ' that value, never lowers it.
                If B1_V_Num > B1_V_Num_PiccoMinuto Then B1_V_Num_PiccoMinuto = B1_V_Num
                BMV_Incoming = ""
            End If


            ' VM and VS lines both land in B1_VM_Num.
            If BMV_Incoming.StartsWith("VM" & vbTab) Or BMV_Incoming.StartsWith("VS" & vbTab) Then
                Dim Categoria As String
                Dim Valore As String
                Dim PosicCtegoria As Integer = 2

                Valore = BMV_Incoming
                Valore = BMV_Incoming.Replace(vbTab, "")
                Valore = Valore.Replace(vbCr, "")
                Categoria = Valore.Substring(0, PosicCtegoria)
                Dim Risultato As String = Valore.Substring(PosicCtegoria, Valore.Length - Categoria.Length) 'VALORE
                B1_VM_Num = Math.Round((CType(Risultato, Double) / 1000), 2)

                ' Uses whatever B1_V_Num was last set, so the result is current only if the V line
                ' was decoded before this one. Example: V 25.30 and VM 12.60 give VmenoVM 12.70,
                ' and then DMV 12.70 minus 12.60 = 0.10.
                VmenoVM = Math.Round((B1_V_Num - B1_VM_Num), 2)
                DMV = Math.Round((VmenoVM - B1_VM_Num), 2)

                BMV_Incoming = ""
            End If


            ' Two-letter label, cut at 2.
            If BMV_Incoming.StartsWith("DM" & vbTab) Then
                Dim Categoria As String
                Dim Valore As String
                Dim PosicCtegoria As Integer = 2

                Valore = BMV_Incoming
                Valore = BMV_Incoming.Replace(vbTab, "")
                Valore = Valore.Replace(vbCr, "")
                Categoria = Valore.Substring(0, PosicCtegoria)
                Dim Risultato As String = Valore.Substring(PosicCtegoria, Valore.Length - Categoria.Length) 'VALORE
                ' Divided by 10 and kept to one decimal: -12 becomes -1.2.
                B1_DM_Num = Math.Round((CType(Risultato, Double) / 10), 1)
                BMV_Incoming = ""
            End If

            ' Single-letter label. Tested after the two-letter ones, but the trailing tab keeps
            ' each test exact, so the order does not matter.
            If BMV_Incoming.StartsWith("I" & vbTab) Then
                Dim Categoria As String
                Dim Valore As String
                Dim PosicCtegoria As Integer = 1

                Valore = BMV_Incoming
                Valore = BMV_Incoming.Replace(vbTab, "")
                Valore = Valore.Replace(vbCr, "")
                Categoria = Valore.Substring(0, PosicCtegoria)
                Dim Risultato As String = Valore.Substring(PosicCtegoria, Valore.Length - Categoria.Length) 'VALORE
                ' Same scaling as V, with the sign kept: -1500 becomes -1.5.
                B1_I_Num = Math.Round((CType(Risultato, Double) / 1000), 2)
                BMV_Incoming = ""

            End If

            If BMV_Incoming.StartsWith("P" & vbTab) Then
                Dim Categoria As String
                Dim Valore As String
                Dim PosicCtegoria As Integer = 1

                Valore = BMV_Incoming
                Valore = BMV_Incoming.Replace(vbTab, "")
                Valore = Valore.Replace(vbCr, "")
                Categoria = Valore.Substring(0, PosicCtegoria)
                Dim Risultato As String = Valore.Substring(PosicCtegoria, Valore.Length - Categoria.Length) 'VALORE
                ' Stored as a whole number, with no scaling.
                B1_P_Num = CType(Risultato, Integer)
                BMV_Incoming = ""
            End If

            If BMV_Incoming.StartsWith("CE" & vbTab) Then
                Dim Categoria As String
                Dim Valore As String
                Dim PosicCtegoria As Integer = 2

                Valore = BMV_Incoming
                Valore = BMV_Incoming.Replace(vbTab, "")
                Valore = Valore.Replace(vbCr, "")
                Categoria = Valore.Substring(0, PosicCtegoria)
                Dim Risultato As String = Valore.Substring(PosicCtegoria, Valore.Length - Categoria.Length) 'VALORE
                ' Divided by 1000 and kept to two decimals, like V and I.
                B1_CE_Num = Math.Round((CType(Risultato, Double) / 1000), 2)
                BMV_Incoming = ""
            End If

            If BMV_Incoming.StartsWith("SOC" & vbTab) Then
                Dim Categoria As String
                Dim Valore As String
                Dim PosicCtegoria As Integer = 3

                Valore = BMV_Incoming
                Valore = BMV_Incoming.Replace(vbTab, "")
                Valore = Valore.Replace(vbCr, "")
                Categoria = Valore.Substring(0, PosicCtegoria)
                Dim Risultato As String = Valore.Substring(PosicCtegoria, Valore.Length - Categoria.Length) 'VALORE
                ' Divided by 10 and kept to one decimal: 987 becomes 98.7.
                B1_SOC_Num = Math.Round((CType(Risultato, Double) / 10), 1)

                BMV_Incoming = ""
            End If

            If BMV_Incoming.StartsWith("TTG" & vbTab) Then
                Dim Categoria As String
                Dim Valore As String
                Dim PosicCtegoria As Integer = 3
                Dim Risultato As String


                Valore = BMV_Incoming
                Valore = BMV_Incoming.Replace(vbTab, "")
                Valore = Valore.Replace(vbCr, "")
                Categoria = Valore.Substring(0, PosicCtegoria)
                Risultato = Valore.Substring(PosicCtegoria, Valore.Length - Categoria.Length) 'VALORE
                ' The raw count is kept in B1_TTG_Num before it is split into display parts.
                B1_TTG_Num = CType(Risultato, Integer)
                Dim TotMinutes As Double
                TotMinutes = B1_TTG_Num
                ' Treated as minutes. 1500 minutes is 25 hours, so days become "01" and hours
                ' "01". Leftover minutes are not kept.
                Dim ts As TimeSpan = TimeSpan.FromMinutes(TotMinutes)

                ' PadLeft only adds zeros up to two characters, so 100 days or more still show
                ' three digits.
                B1_TTG_TimeElapsed_d = ts.Days.ToString.PadLeft(2, "0"c)
                B1_TTG_TimeElapsed_h = ts.Hours.ToString.PadLeft(2, "0"c)
                ' A negative count replaces both padded parts with "--". Zero still shows "00" and
                ' "00".
                If B1_TTG_Num < 0 Then
                    B1_TTG_TimeElapsed_d = "--"
                    B1_TTG_TimeElapsed_h = "--"
                End If

                BMV_Incoming = ""
            End If
            ' "Alarm" is five characters, hence the cut at 5.
            If BMV_Incoming.StartsWith("Alarm" & vbTab) Then
                Dim Categoria As String
                Dim Valore As String
                Dim PosicCtegoria As Integer = 5

                Valore = BMV_Incoming
                Valore = BMV_Incoming.Replace(vbTab, "")
                Valore = Valore.Replace(vbCr, "")
                Categoria = Valore.Substring(0, PosicCtegoria)
                Dim Risultato As String = Valore.Substring(PosicCtegoria, Valore.Length - Categoria.Length) 'VALORE
                ' Any value other than exactly "OFF" is reported. The message carries Valore,
                ' which still has the label in front, for example "AlarmON".
                If Risultato <> "OFF" Then
                    SCS_BMV("BMV Alarm Mode " & Valore)

                End If
                ' Stored even when it is "OFF". lblSpiaAllarmeAvvenutoBMV_Click empties it again.
                B1_Alarm = Risultato
                BMV_Incoming = ""

            End If

            If BMV_Incoming.StartsWith("Relay" & vbTab) Then
                Dim Categoria As String
                Dim Valore As String
                Dim PosicCtegoria As Integer = 5

                Valore = BMV_Incoming
                Valore = BMV_Incoming.Replace(vbTab, "")
                Valore = Valore.Replace(vbCr, "")
                Categoria = Valore.Substring(0, PosicCtegoria)
                Dim Risultato As String = Valore.Substring(PosicCtegoria, Valore.Length - Categoria.Length) 'VALORE
                ' Stored as received, with no check of the value.
                B1_Relay = Risultato
                BMV_Incoming = ""

            End If

            ' The alarm-reason code arrives as text and is also turned into an integer for
            ' decoding.
            If BMV_Incoming.StartsWith("AR" & vbTab) Then
                Dim Categoria As String
                Dim Valore As String
                Dim PosicCtegoria As Integer = 2

                Valore = BMV_Incoming
                Valore = BMV_Incoming.Replace(vbTab, "")
                Valore = Valore.Replace(vbCr, "")
                Categoria = Valore.Substring(0, PosicCtegoria)
                Dim Risultato As String = Valore.Substring(PosicCtegoria, Valore.Length - Categoria.Length) 'VALORE
                B1_AR = Risultato
                ' Int converts the boxed text to a number and drops any fraction before CInt.
                ' Non-numeric text throws and is logged in Catch.
                B1_AR_Int = CInt(Int(CObj(B1_AR)))
                If B1_AR_Int > 0 Then
                    ' DECODIFICA_AR_BMV must run first, because the message on the next line reads
                    ' the BMV_AR_TESTO it sets. A code of zero sends no message.
                    DECODIFICA_AR_BMV()
                    SCS_BMV("BMV Alarm Reason - " & B1_AR & " - " & BMV_AR_TESTO & vbCrLf)
                End If
                BMV_Incoming = ""
            End If

            If BMV_Incoming.StartsWith("BMV" & vbTab) Then
                Dim Categoria As String
                Dim Valore As String
                Dim PosicCtegoria As Integer = 3

                Valore = BMV_Incoming
                Valore = BMV_Incoming.Replace(vbTab, "")
                Valore = Valore.Replace(vbCr, "")
                Categoria = Valore.Substring(0, PosicCtegoria)
                Dim Risultato As String = Valore.Substring(PosicCtegoria, Valore.Length - Categoria.Length) 'VALORE

                ' Stored as text, with no scaling.
                B1_BMV = Risultato
                BMV_Incoming = ""

            End If


            If BMV_Incoming.StartsWith("FW" & vbTab) Then
                Dim Categoria As String
                Dim Valore As String
                Dim PosicCtegoria As Integer = 2

                Valore = BMV_Incoming
                Valore = BMV_Incoming.Replace(vbTab, "")
                Valore = Valore.Replace(vbCr, "")
                Categoria = Valore.Substring(0, PosicCtegoria)
                Dim Risultato As String = Valore.Substring(PosicCtegoria, Valore.Length - Categoria.Length) 'VALORE
                B1_FW = Risultato
                ' Raised when the FW line is decoded, and H18 raises BMV_AbilitaLedFlashB the same
                ' way. Nothing in this file lowers either flag.
                BMV_AbilitaLedFlashA = True
                BMV_Incoming = ""
            End If
            '------------------------------------------BMV  pagina 2

            If BMV_Incoming.StartsWith("H1" & vbTab) Then
                Dim Categoria As String
                Dim Valore As String
                Dim PosicCtegoria As Integer = 2

                Valore = BMV_Incoming
                Valore = BMV_Incoming.Replace(vbTab, "")
                Valore = Valore.Replace(vbCr, "")
                Categoria = Valore.Substring(0, PosicCtegoria)
                Dim Risultato As String = Valore.Substring(PosicCtegoria, Valore.Length - Categoria.Length) 'VALORE
                ' H1, H2, H3, H6, H7 and H8 share this divide-by-1000, two-decimal scaling. H4,
                ' H5, H10, H11 and H12 are kept as raw text.
                B2_H1_Num = Math.Round((CType(Risultato, Double) / 1000), 2)
                BMV_Incoming = ""
            End If

            If BMV_Incoming.StartsWith("H2" & vbTab) Then
                Dim Categoria As String
                Dim Valore As String
                Dim PosicCtegoria As Integer = 2

                Valore = BMV_Incoming
                Valore = BMV_Incoming.Replace(vbTab, "")
                Valore = Valore.Replace(vbCr, "")
                Categoria = Valore.Substring(0, PosicCtegoria)
                Dim Risultato As String = Valore.Substring(PosicCtegoria, Valore.Length - Categoria.Length) 'VALORE
                B2_H2_Num = Math.Round((CType(Risultato, Double) / 1000), 2)
                BMV_Incoming = ""
            End If

            If BMV_Incoming.StartsWith("H3" & vbTab) Then
                Dim Categoria As String
                Dim Valore As String
                Dim PosicCtegoria As Integer = 2

                Valore = BMV_Incoming
                Valore = BMV_Incoming.Replace(vbTab, "")
                Valore = Valore.Replace(vbCr, "")
                Categoria = Valore.Substring(0, PosicCtegoria)
                Dim Risultato As String = Valore.Substring(PosicCtegoria, Valore.Length - Categoria.Length) 'VALORE
                B2_H3_Num = Math.Round((CType(Risultato, Double) / 1000), 2)
                BMV_Incoming = ""
            End If

            If BMV_Incoming.StartsWith("H4" & vbTab) Then
                Dim Categoria As String
                Dim Valore As String
                Dim PosicCtegoria As Integer = 2

                Valore = BMV_Incoming
                Valore = BMV_Incoming.Replace(vbTab, "")
                Valore = Valore.Replace(vbCr, "")
                Categoria = Valore.Substring(0, PosicCtegoria)
                Dim Risultato As String = Valore.Substring(PosicCtegoria, Valore.Length - Categoria.Length) 'VALORE
                ' Raw text, not converted, so a non-numeric value cannot throw here.
                B2_H4 = Risultato
                BMV_Incoming = ""
            End If

            If BMV_Incoming.StartsWith("H5" & vbTab) Then
                Dim Categoria As String
                Dim Valore As String
                Dim PosicCtegoria As Integer = 2

                Valore = BMV_Incoming
                Valore = BMV_Incoming.Replace(vbTab, "")
                Valore = Valore.Replace(vbCr, "")
                Categoria = Valore.Substring(0, PosicCtegoria)
                Dim Risultato As String = Valore.Substring(PosicCtegoria, Valore.Length - Categoria.Length) 'VALORE
                B2_H5 = Risultato
                BMV_Incoming = ""
            End If

            If BMV_Incoming.StartsWith("H6" & vbTab) Then
                Dim Categoria As String
                Dim Valore As String
                Dim PosicCtegoria As Integer = 2

                Valore = BMV_Incoming
                Valore = BMV_Incoming.Replace(vbTab, "")
                Valore = Valore.Replace(vbCr, "")
                Categoria = Valore.Substring(0, PosicCtegoria)
                Dim Risultato As String = Valore.Substring(PosicCtegoria, Valore.Length - Categoria.Length) 'VALORE
                B2_H6_Num = Math.Round((CType(Risultato, Double) / 1000), 2)
                BMV_Incoming = ""
            End If

            If BMV_Incoming.StartsWith("H7" & vbTab) Then
                Dim Categoria As String
                Dim Valore As String
                Dim PosicCtegoria As Integer = 2

                Valore = BMV_Incoming
                Valore = BMV_Incoming.Replace(vbTab, "")
                Valore = Valore.Replace(vbCr, "")
                Categoria = Valore.Substring(0, PosicCtegoria)
                Dim Risultato As String = Valore.Substring(PosicCtegoria, Valore.Length - Categoria.Length) 'VALORE
                B2_H7_Num = Math.Round((CType(Risultato, Double) / 1000), 2)
                BMV_Incoming = ""
            End If

            If BMV_Incoming.StartsWith("H8" & vbTab) Then
                Dim Categoria As String
                Dim Valore As String
                Dim PosicCtegoria As Integer = 2

                Valore = BMV_Incoming
                Valore = BMV_Incoming.Replace(vbTab, "")
                Valore = Valore.Replace(vbCr, "")
                Categoria = Valore.Substring(0, PosicCtegoria)
                Dim Risultato As String = Valore.Substring(PosicCtegoria, Valore.Length - Categoria.Length) 'VALORE
                B2_H8_Num = Math.Round((CType(Risultato, Double) / 1000), 2)
                BMV_Incoming = ""
            End If

            If BMV_Incoming.StartsWith("H9" & vbTab) Then
                Dim Categoria As String
                Dim Valore As String
                Dim PosicCtegoria As Integer = 2
                Dim Risultato As String


                Valore = BMV_Incoming
                Valore = BMV_Incoming.Replace(vbTab, "")
                Valore = Valore.Replace(vbCr, "")
                Categoria = Valore.Substring(0, PosicCtegoria)
                Risultato = Valore.Substring(PosicCtegoria, Valore.Length - Categoria.Length) 'VALORE

                ' The raw count is kept in B2_H9_Num before it is split into days, hours and
                ' minutes.
                B2_H9_Num = CType(Risultato, Integer)
                Dim TotSeconds As Double
                TotSeconds = B2_H9_Num
                ' Treated as seconds. 90061 seconds is 1 day, 1 hour, 1 minute and 1 second,
                ' giving "01", "01", "01". The seconds are dropped.
                Dim ts As TimeSpan = TimeSpan.FromSeconds(TotSeconds)
                B2_H9_TimeElapsed_d = ts.Days.ToString.PadLeft(2, "0"c)
                B2_H9_TimeElapsed_h = ts.Hours.ToString.PadLeft(2, "0"c)
                B2_H9_TimeElapsed_m = ts.Minutes.ToString.PadLeft(2, "0"c)
                BMV_Incoming = ""
            End If


            ' Three-character labels need a cut at 3: "H10" tab "5" CR becomes "H105", giving "5".
            If BMV_Incoming.StartsWith("H10" & vbTab) Then
                Dim Categoria As String
                Dim Valore As String
                Dim PosicCtegoria As Integer = 3

                Valore = BMV_Incoming
                Valore = BMV_Incoming.Replace(vbTab, "")
                Valore = Valore.Replace(vbCr, "")
                Categoria = Valore.Substring(0, PosicCtegoria)
                Dim Risultato As String = Valore.Substring(PosicCtegoria, Valore.Length - Categoria.Length) 'VALORE
                B2_H10 = Risultato
                BMV_Incoming = ""
            End If

            If BMV_Incoming.StartsWith("H11" & vbTab) Then
                Dim Categoria As String
                Dim Valore As String
                Dim PosicCtegoria As Integer = 3

                Valore = BMV_Incoming
                Valore = BMV_Incoming.Replace(vbTab, "")
                Valore = Valore.Replace(vbCr, "")
                Categoria = Valore.Substring(0, PosicCtegoria)
                Dim Risultato As String = Valore.Substring(PosicCtegoria, Valore.Length - Categoria.Length) 'VALORE
                B2_H11 = Risultato
                BMV_Incoming = ""
            End If

            If BMV_Incoming.StartsWith("H12" & vbTab) Then
                Dim Categoria As String
                Dim Valore As String
                Dim PosicCtegoria As Integer = 3

                Valore = BMV_Incoming
                Valore = BMV_Incoming.Replace(vbTab, "")
                Valore = Valore.Replace(vbCr, "")
                Categoria = Valore.Substring(0, PosicCtegoria)
                Dim Risultato As String = Valore.Substring(PosicCtegoria, Valore.Length - Categoria.Length) 'VALORE
                B2_H12 = Risultato
                BMV_Incoming = ""
            End If

            If BMV_Incoming.StartsWith("H17" & vbTab) Then
                Dim Categoria As String
                Dim Valore As String
                Dim PosicCtegoria As Integer = 3

                Valore = BMV_Incoming
                Valore = BMV_Incoming.Replace(vbTab, "")
                Valore = Valore.Replace(vbCr, "")
                Categoria = Valore.Substring(0, PosicCtegoria)
                Dim Risultato As String = Valore.Substring(PosicCtegoria, Valore.Length - Categoria.Length) 'VALORE
                ' Divided by 100, then rounded to one decimal: 12346 gives 123.46, which becomes
                ' 123.5. H18 below uses the same scaling.
                B2_H17_Num = Math.Round((CType(Risultato, Double) / 100), 1)
                BMV_Incoming = ""
            End If

            If BMV_Incoming.StartsWith("H18" & vbTab) Then
                Dim Categoria As String
                Dim Valore As String
                Dim PosicCtegoria As Integer = 3

                Valore = BMV_Incoming
                Valore = BMV_Incoming.Replace(vbTab, "")
                Valore = Valore.Replace(vbCr, "")
                Categoria = Valore.Substring(0, PosicCtegoria)
                Dim Risultato As String = Valore.Substring(PosicCtegoria, Valore.Length - Categoria.Length) 'VALORE
                B2_H18_Num = Math.Round((CType(Risultato, Double) / 100), 1)
                ' Set only after the H18 value has converted, so a failing H18 line leaves the
                ' flag as it was.
                BMV_AbilitaLedFlashB = True
                BMV_Incoming = ""
            End If

        Catch ex As Exception
            ' Logs the full exception text. The counter below still runs, because it sits outside
            ' the Try.
            SCS("DECOPEP BMV - decodifica incompleta " & ex.ToString)
        End Try

        'LETTURE BMV
        LettureBmvNelMinuto += 1

    End Sub

    Private Sub pctVictron_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pctVictron.Click
        '--------------------------------------------------------
        Dim p_LocalFile As String = "https://www.victronenergy.it/upload/documents/Datasheet-BMV-700-series-IT.pdf"
        ' Hands a web document address, not a local path, to APRI_CON_SISTEMA when the picture is
        ' clicked.
        APRI_CON_SISTEMA(p_LocalFile)

    End Sub

    Private ttVictron As New ToolTip()

    ''' <summary>
    ''' One ToolTip is kept and reused on every hover. InitialDelay 1 shows it at once, and AutoPopDelay
    ''' 5000 hides it after 5 seconds. Any error, including a missing EticBMV entry, is swallowed.
    ''' </summary>
    Private Sub pctVictron_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pctVictron.MouseHover
        Try
            ttVictron.AutoPopDelay = 5000
            ttVictron.InitialDelay = 1

            'Set up the ToolTip text for the Object.
            ttVictron.SetToolTip(Me.pctVictron, EticBMV(57))
        Catch ex As Exception
        End Try

    End Sub

    Private Sub lblSpiaAllarmeAvvenutoBMV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblSpiaAllarmeAvvenutoBMV.Click

        ' Hides the indicator and empties B1_Alarm. The next Alarm line decoded by DECOPEP_BMV
        ' sets B1_Alarm again.
        lblSpiaAllarmeAvvenutoBMV.Visible = False
        B1_Alarm = "" ' B1Alarm BMV

    End Sub

    ''' <summary>
    ''' Builds a new ToolTip on each call, holding OrarioAllarmeBMV as it is at that moment. A later
    ''' change to that field shows only after this runs again.
    ''' </summary>
    Private Sub CREA_TOOLTIP_EGO()

        '--------------------------------------------------------
        'Create the ToolTip and associate with the Form container.
        Dim CommandOpzioni_ToolTip As New ToolTip()

        '--------------------------------------------------------
        'Set up the delays for the ToolTip.
        CommandOpzioni_ToolTip.AutoPopDelay = 5000
        CommandOpzioni_ToolTip.InitialDelay = 1
        ' 100 ms pass before a tip shows when the pointer moves from one tipped control to
        ' another.
        CommandOpzioni_ToolTip.ReshowDelay = 100

        '--------------------------------------------------------
        'Set up the ToolTip text for the Object.
        CommandOpzioni_ToolTip.SetToolTip(Me.lblSpiaAllarmeAvvenutoBMV, OrarioAllarmeBMV)


    End Sub


    Private Delegate Sub BMV_DrawValueDelegate(ByVal BMV_Lampadina As Integer)

    ''' <summary>
    ''' B1_AR_Int is a bit set: 1 low voltage, 2 high voltage, 4 low SOC, 128 mid voltage. Listed
    ''' sums cover combinations, for example 133 = 128 + 4 + 1. A code with no text assigned here
    ''' leaves BMV_AR_TESTO empty.
    ''' </summary>
    Public Sub DECODIFICA_AR_BMV()
        '------------------------------Alarm Reason-----------------------------
        BMV_AR_TESTO = ""
        ' Select Case matches the whole value, not single bits. So 5 hits only Case 5 and never
        ' Case 1 or Case 4, and the order of the cases has no effect.
        Select Case B1_AR_Int
            Case 1
                BMV_AR_TESTO = "LOW VOLTAGE"
            Case 2
                BMV_AR_TESTO = "HIGH VOLTAGE"
            Case 4
                BMV_AR_TESTO = "LOW SOC"
            Case 128
                BMV_AR_TESTO = "MID VOLTAGE"
            Case 133 '(4 and 1 and 128)
                BMV_AR_TESTO = "LOW VOLTAGE + LOW SOC + MIDDLE POINT"
            Case 134 '(4 and 2 and 128)
                BMV_AR_TESTO = "HIGH VOLTAGE + LOW SOC + MIDDLE POINT"
            Case 5 '(4 and 1)
                BMV_AR_TESTO = "LOW VOLTAGE + LOW SOC"
            Case 6 '(4 and 2)
                BMV_AR_TESTO = "HIGH VOLTAGE + LOW SOC"
            Case 129 '(128 and 1)
                BMV_AR_TESTO = "LOW VOLTAGE + MIDDLE POINT"
            Case 130 '(128 and 2)
                BMV_AR_TESTO = "HIGH VOLTAGE + MIDDLE POINT"
            Case 132 '(128 and 4)
                BMV_AR_TESTO = "LOW SOC + MIDDLE POINT"
            ' 3 and 131 match but assign nothing. The SCS_BMV message for them then ends with the
            ' code and an empty text.
            Case 3
            Case 131
        End Select

    End Sub

End Class
