' Reads the main firmware version out of the device reply kept in Variabili.txtDatiInOut_VARIABILE
' and sets shared Variabili fields from it. A NAK, a missing "VERFW:" tag or a version not
' starting with "00" counts as a bad read. Bad reads are counted across calls, and the fourth in a
' row ends the program. A good read is checked against a fixed list of versions, which sets the
' in-list flag and TDI_Ibrido, writes a per-version text file for unlisted versions, and picks
' TempoDentroEnelPerSogliaC for some versions.
Option Explicit On

Imports System.IO
Imports Microsoft.VisualBasic.CompilerServices
Imports System.Net.Sockets
Imports System.Globalization
Imports System.Runtime.InteropServices
Imports System.Management
Imports System

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Takes no arguments and returns nothing. It reads the reply from Variabili and reports
    ''' through FirmwareMAIN, FirmwareInLista, PassatoPerChiedereFirmwareMAIN,
    ''' ConteggioLettureFirmwareMain, TDI_Ibrido and TempoDentroEnelPerSogliaC.
    ''' </summary>
    Public Sub DECODIFICA_QVFW()

        ' indichiamo che abbiamo inviato lo script per leggere il firmware
        If InStr(Variabili.txtDatiInOut_VARIABILE, "NAK") > 0 Or InStr(Variabili.txtDatiInOut_VARIABILE, "VERFW:") = 0 Then
            Variabili.PassatoPerChiedereFirmwareMAIN = False
            ' The colour is stored in Variabili as well as applied, so other code reading
            ' txtDatiInOut_FORECOLOR sees the error state.
            Variabili.txtDatiInOut_FORECOLOR = Variabili.Rosso
            txtDatiInOut.ForeColor = Variabili.txtDatiInOut_FORECOLOR
            ' An empty version makes the StartsWith("00") test below fail, so a NAK is handled as
            ' a bad read.
            Variabili.FirmwareMAIN = ""
        Else
            ' e abbiamo ricevuto il firmware MAIN e lo passiamo alla variabile temporanea che poi verrà analizzata
            Variabili.PassatoPerChiedereFirmwareMAIN = True
            ' Here i is at least 1, because this branch is reached only when the tag was found.
            Dim i As Integer = InStr(Variabili.txtDatiInOut_VARIABILE, "VERFW:")
            ' InStr is 1-based and Substring 0-based, so i + 5 is the first character after
            ' "VERFW:". The next 8 characters are taken, e.g. "00072.61"; a reply cut short after
            ' the tag leaves the version empty, so it counts as a bad read.
            If Variabili.txtDatiInOut_VARIABILE.Length >= i + 13 Then
                Variabili.FirmwareMAIN = Variabili.txtDatiInOut_VARIABILE.Substring(i + 5, 8)
            Else
                Variabili.FirmwareMAIN = ""
            End If
        End If

        ' Any version not starting with "00" is a bad read, including the empty one set above. The
        ' counter lives in Variabili, so it survives between calls.
        If Not Variabili.FirmwareMAIN.StartsWith("00") Then
            Variabili.ConteggioLettureFirmwareMain = Variabili.ConteggioLettureFirmwareMain + 1
            ' On reads 1, 2 and 3 the method returns with the flag cleared. The fourth consecutive
            ' bad read gets the message and the program ends.
            If Variabili.ConteggioLettureFirmwareMain < 4 Then
                Variabili.PassatoPerChiedereFirmwareMAIN = False
                Call Routines.SCS("lettura errata " & Variabili.ConteggioLettureFirmwareMain.ToString & " del main firmware ")
                ' Returning here leaves FirmwareInLista, TDI_Ibrido and the threshold as they
                ' were.
                Return
            Else
                Call Routines.SCS("quarta lettura errata del main firmware - end forzato")
                ' The message is EticMain(93) followed by the bad version string. The End after it
                ' stops the whole application at once.
                MsgBox(Variabili.EticMain(93) & Variabili.FirmwareMAIN, MsgBoxStyle.OkOnly, "Num Firm - Firmware Error")
                End
            End If
        End If

        If Variabili.FirmwareMAIN.StartsWith("00") Then

            ' The version is assumed to be listed, and only Case Else clears the flag.
            Variabili.FirmwareInLista = 1
            Variabili.PassatoPerChiedereFirmwareMAIN = True
            ' A good read resets the counter, so later bad reads start again from one.
            Variabili.ConteggioLettureFirmwareMain = 0


            ' A Case with no body still matches, so listed versions skip Case Else. Cases do not
            ' fall through, so TDI_Ibrido = 1 applies only to the single version just above it.
            ' For example, "00020.58" sets it but "00020.47" does not. Nothing here resets
            ' TDI_Ibrido to 0, so an earlier value stays.
            Select Case Variabili.FirmwareMAIN

                Case "00002.24"
                Case "00002.42"
                Case "00002.51"
                Case "00004.12"
                Case "00004.14"
                Case "00004.23"
                Case "00004.24"
                Case "00006.11"
                Case "00006.13"
                Case "00006.16"
                Case "00006.23"
                Case "00012.11"
                Case "00012.25"
                Case "00012.30"
                Case "00012.40"
                Case "00014.04"
                Case "00014.23"
                Case "00014.29"
                Case "00014.30"
                Case "00015.52"
                Case "00015.59"
                Case "00015.61"
                Case "00015.70"
                Case "00015.76"
                Case "00015.84"
                Case "00017.03"
                Case "00020.04"
                Case "00020.05"
                Case "00020.13"
                Case "00020.16"
                Case "00020.21"
                Case "00020.45"
                Case "00020.46"
                Case "00020.47"
                Case "00020.58"
                    Variabili.TDI_Ibrido = 1
                Case "00020.65"
                Case "00020.66"
                Case "00030.46"
                Case "00030.66"
                Case "00031.01"
                Case "00031.02"
                    Variabili.TDI_Ibrido = 1
                Case "00031.06"
                    Variabili.TDI_Ibrido = 1
                Case "00032.10"
                Case "00032.40"
                Case "00033.00"
                Case "00035.02"
                Case "00035.03"
                    Variabili.TDI_Ibrido = 1
                Case "00039.20"
                Case "00041.01"
                    Variabili.TDI_Ibrido = 1
                Case "00041.03"
                Case "00041.14"
                Case "00041.15"
                Case "00041.17"
                Case "00045.01"
                Case "00045.04"
                Case "00045.06"
                    Variabili.TDI_Ibrido = 1
                Case "00046.02"
                Case "00046.04"
                Case "00046.05"
                Case "00052.20"
                Case "00052.25"
                Case "00052.28"
                Case "00052.30"
                Case "00052.40"
                Case "00052.60"
                Case "00052.73"
                Case "00071.20"
                Case "00071.40"
                Case "00071.50"
                Case "00071.61"
                Case "00071.70"
                Case "00071.80"
                Case "00071.86"
                Case "00071.90"
                Case "00071.92"
                Case "00071.97"
                Case "00072.00"
                Case "00072.02"
                Case "00072.10"
                Case "00072.20"
                Case "00072.30"
                Case "00072.40"
                Case "00072.50"
                Case "00072.60"
                Case "00072.61"
                Case "00072.70"
                Case "00072.73"
                Case "00072.90"
                Case "00073.00"
                Case "00074.00"
                Case "00074.10"
                Case "00074.20"
                Case "00074.30"
                Case "00075.00"
                Case "00075.10"
                Case "00075.20"
                Case "00075.21"
                Case "00075.31"
                Case "00076.10"
                Case "00076.20"
                Case "00076.30"
                Case "00082.01"
                Case "00082.04"
                Case "00091.20"
                Case Else
                    Variabili.FirmwareInLista = 0
                    Dim nomefile As String = "info_" & Variabili.FirmwareMAIN & ".txt"
                    Call Routines.SCS("FIRMWARE " & Variabili.FirmwareMAIN & " NON IN LISTA")
                    Try
                        ' The old file is deleted first, so the append starts a fresh file holding
                        ' only this read. If the delete fails, the message goes to SCS and the
                        ' lines are appended to the existing file.
                        If File.Exists(nomefile) Then
                            My.Computer.FileSystem.DeleteFile(nomefile)
                            Call Routines.SCS("CANCELLATO " & nomefile)
                        End If
                    Catch ex As Exception
                        Call Routines.SCS("impossibile eseguire cancellazione di " & nomefile)
                    End Try

                    ' The timestamp uses the Italian general date and time pattern.
                    Dim ora As String = Format(Now.ToString("G", New System.Globalization.CultureInfo("it-IT")), "")
                    FileOpen(2, nomefile, OpenMode.Append, OpenAccess.Write, OpenShare.Shared)
                    ' WriteLine from the Visual Basic file functions puts quotation marks around
                    ' each string it writes.
                    WriteLine(2, ora & " - QID   " & Variabili.SerialNumber)
                    WriteLine(2, ora & " - QVFW  " & Variabili.FirmwareMAIN)
                    FileClose(2)

            End Select


            ' definiamo il valore di quanto per capire se un inverter è entrato in alim di emergenza dall'autoclave
            ' i valori sono diversi per i vari firmware
            If Variabili.FirmwareMAIN.Substring(0, 5) = "00072" Then
                Variabili.TempoDentroEnelPerSogliaC = Variabili.TempoDentroEnelPerSogliaC_ALTRI_INVERTER
            End If

            ' This runs after the prefix check, so "00072.61" ends with 600, overriding the value
            ' just set. Versions matched neither here nor by the prefix keep whatever
            ' TempoDentroEnelPerSogliaC already held.
            Select Case Variabili.FirmwareMAIN
                Case "00020.47"
                    Variabili.TempoDentroEnelPerSogliaC = Variabili.TempoDentroEnelPerSogliaC_ALTRI_INVERTER
                Case "00072.61"
                    Variabili.TempoDentroEnelPerSogliaC = 600
            End Select


        End If

    End Sub


End Class
