' Edits and stores a daily relay schedule of 24 hourly slots. Each slot has an enable flag and an
' eight-character string of 0/1 states for eight named relays. LEGGI_CONFIGURAZIONE_EGO copies the
' EGO table of the SQLite configuration database into the form's label, group-box and checkbox
' arrays and into shared globals, and REGISTRA_CONFIGURAZIONE_EGO writes the same controls back to
' that table. LEGGI_EGO_PER_INVIO_D1MINI reads only the connection settings and the current hour's
' row into EGO_Stringa_D1mini. Every method reuses the shared SQ_CON_CONF, SQ_CMD_CONF and
' SQ_READ_CONF objects and records its current step in Provenienza.
Imports Finisar

Partial Public Class frmEGO
    Inherits System.Windows.Forms.Form

    Private WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lsp1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lsp2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lsp4 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lsp3 As Microsoft.VisualBasic.PowerPacks.LineShape

    Private Sub frmEGO_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Text = VersioneCompleta & " - EGO"
        Width = 1065
        Height = 560
        CenterToScreen()

        Provenienza = "PARTENZA EGO"

        ETICHETTE_EGO()
        ' The read indexes into EGO_Etic, EGO_GroupOra, EGO_CheckSlot and EGO_CheckOra, so those
        ' arrays must already hold their controls when it runs. It also resets Provenienza to an
        ' empty string when it finishes.
        LEGGI_CONFIGURAZIONE_EGO()
        POPOLA_COMBO_RITARDO()

        DEFINISCE_HANDLER_PER_RELE()

    End Sub

    ''' <summary>
    ''' Builds one 0/1 string per hour from the relay checkboxes, then updates the hour rows, the
    ''' settings in row 1 and the relay names in rows 1 to 8, all over one connection.
    ''' </summary>
    Private Sub REGISTRA_CONFIGURAZIONE_EGO()

        Dim StringaOreEGO(23) As String
        Dim NumeroOra, Contatore, TotaleOraEGO As Integer

        '-- calcolo stringa dell'ora --
        Contatore = 0
        ' Checkboxes are taken in groups of eight, one group per hour. Checkbox n falls in slot
        ' (n-1)\8 at character (n-1) Mod 8, so checkbox 19 becomes the third character of hour 2.
        ' LEGGI_CONFIGURAZIONE_EGO uses the same layout through hour*8+relay.
        TotaleOraEGO = 0
        For NumeroOra = 1 To UBound(EGO_CheckOra)
            Contatore = Contatore + 1
            EGO_OUT = EGO_CheckOra(NumeroOra)
            ' Each array element starts as Nothing, and VB treats Nothing as an empty string when
            ' concatenating, so the first append gives "1" or "0".
            If EGO_OUT.Checked = True Then StringaOreEGO(TotaleOraEGO) &= "1"
            If EGO_OUT.Checked = False Then StringaOreEGO(TotaleOraEGO) &= "0"
            If Contatore = 8 Then
                Debug.Print("StringaOra " & TotaleOraEGO & " - " & StringaOreEGO(TotaleOraEGO))
                Contatore = 0
                TotaleOraEGO = TotaleOraEGO + 1
            End If
        Next


        Try
            SQ_CON_CONF = New SQLite.SQLiteConnection(File_DB_CONF)
            SQ_CON_CONF.Open()

            '== CREA COMANDO ==
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand()

            For NumeroOra = 0 To 23

                ' Hours 1 to 23 update the row whose ID equals the hour.
                If NumeroOra > 0 And NumeroOra < 24 Then
                    '== INSERISCE DATI NEL DB ==
                    SQ_CMD_CONF.CommandText = "UPDATE EGO SET "
                    SQ_CMD_CONF.CommandText &= "EGO_StringaSlot = '" & StringaOreEGO(NumeroOra) & "', "
                    If EGO_CheckSlot(NumeroOra).CheckState = CheckState.Checked Then
                        SQ_CMD_CONF.CommandText &= "EGO_AbilSlot = 1 "
                    Else
                        SQ_CMD_CONF.CommandText &= "EGO_AbilSlot = 0 "
                    End If
                    SQ_CMD_CONF.CommandText &= "WHERE ID = " & NumeroOra
                    SQ_CMD_CONF.ExecuteNonQuery()
                End If

                ' Hour 0 is stored in the row with ID 24, which is why both read methods map ID 24
                ' back to 0.
                If NumeroOra = 0 Then
                    SQ_CMD_CONF.CommandText = "UPDATE EGO SET "
                    SQ_CMD_CONF.CommandText &= "EGO_StringaSlot = '" & StringaOreEGO(0) & "', "
                    If EGO_CheckSlot(0).CheckState = CheckState.Checked Then
                        SQ_CMD_CONF.CommandText &= "EGO_AbilSlot = 1 "
                    Else
                        SQ_CMD_CONF.CommandText &= "EGO_AbilSlot = 0 "
                    End If
                    SQ_CMD_CONF.CommandText &= "WHERE ID = 24"
                    SQ_CMD_CONF.ExecuteNonQuery()
                End If

                ' Row 1 also carries the settings for the whole device: IP, port, delay and the
                ' all-enabled flag.
                If NumeroOra = 1 Then
                    SQ_CMD_CONF.CommandText = "UPDATE EGO SET "
                    SQ_CMD_CONF.CommandText &= "EGO_IP = '" & EGO_TextIp.Text.Replace("'", "''") & "', "
                    SQ_CMD_CONF.CommandText &= "EGO_Porta = '" & EGO_TextPorta.Text.Replace("'", "''") & "', "
                    SQ_CMD_CONF.CommandText &= "EGO_Ritardo = '" & EGO_Ritardo & "', "
                    ' GRAFICA_EGOABILTUTTO runs before the checkbox state is read, so whatever it
                    ' does to the form comes before the value is written.
                    GRAFICA_EGOABILTUTTO()
                    If EGO_ckbAbilTutto.CheckState = CheckState.Unchecked Then
                        SQ_CMD_CONF.CommandText &= "EGO_AbilTutto = '0' "
                    Else
                        SQ_CMD_CONF.CommandText &= "EGO_AbilTutto = '1' "
                    End If
                    SQ_CMD_CONF.CommandText &= "WHERE ID = " & NumeroOra
                    SQ_CMD_CONF.ExecuteNonQuery()
                End If

                If NumeroOra > 0 And NumeroOra < 9 Then
                    SQ_CMD_CONF.CommandText = "UPDATE EGO SET "
                    ' Relay names are cut to five characters, so "Pompa1" is saved as "Pompa".
                    ' Single quotes are doubled only after the cut, so they stay valid inside the
                    ' SQL literal.
                    If EGO_Etic(NumeroOra).Text.Length < 6 Then
                        SQ_CMD_CONF.CommandText &= "EGO_NomeRele = '" & EGO_Etic(NumeroOra).Text.Replace("'", "''") & "' "
                    Else
                        SQ_CMD_CONF.CommandText &= "EGO_NomeRele = '" & EGO_Etic(NumeroOra).Text.Substring(0, 5).Replace("'", "''") & "' "
                    End If
                    SQ_CMD_CONF.CommandText &= "WHERE ID = " & NumeroOra
                    SQ_CMD_CONF.ExecuteNonQuery()
                End If

            Next

        Catch ex As Exception
            ' No transaction wraps the updates, so rows already updated before an exception stay
            ' written. The loop stops at the failing row.
            SCS("-- Errore scrittura CONFIGURAZIONE_EGO --" & vbCrLf & Now & vbCrLf & ex.Message)
            SCS_EGO("Errore scrittura CONFIGURAZIONE_EGO - " & ex.Message)
        End Try

        If Not IsNothing(SQ_CON_CONF) Then SQ_CON_CONF.Close()

    End Sub

    ''' <summary>
    ''' Loads the device settings from row 1 and the slot string and enable flag for the current
    ''' hour into globals, without touching the form's schedule controls.
    ''' </summary>
    Public Sub LEGGI_EGO_PER_INVIO_D1MINI()
        Provenienza = "LEGGI_SOLO_STRINGA_CONFIGURAZIONE_EGO"

        Try
            SQ_CON_CONF = New SQLite.SQLiteConnection(File_DB_CONF)
            SQ_CON_CONF.Open()

            '== CREA COMANDO ==
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand()
            '== SELECT ==
            SQ_CMD_CONF.CommandText = "SELECT * FROM EGO;"
            SQ_READ_CONF = SQ_CMD_CONF.ExecuteReader()

            '-- leggo __parametri EGO --
            Do While SQ_READ_CONF.Read
                Dim vtempInt As Integer = SQ_READ_CONF.Item("Id")
                ' ID 24 holds hour 0, so it is remapped to match Now.Hour at midnight.
                If vtempInt = 24 Then vtempInt = 0

                If vtempInt = 1 Then
                    EGO_IP = SQ_READ_CONF.Item("EGO_IP")
                    EGO_Porta = SQ_READ_CONF.Item("EGO_Porta")
                    EGO_Ritardo = SQ_READ_CONF.Item("EGO_Ritardo")
                    EGO_AbilTutto = SQ_READ_CONF.Item("EGO_AbilTutto")
                    GRAFICA_EGOABILTUTTO_D1_MINI()
                End If

                Ora = Now.Hour
                ' When the current hour's row is found, Exit Do ends the read, so rows returned
                ' after it are never visited. At 1 o'clock, row 1 supplies both the settings and
                ' the hour data in the same pass.
                If vtempInt = Ora Then
                    EGO_Stringa_D1mini = SQ_READ_CONF.Item("EGO_StringaSlot")
                    EGO_AbilSlot(vtempInt) = SQ_READ_CONF.Item("EGO_AbilSlot")
                    Exit Do
                End If

            Loop

        Catch ex As Exception
            SCS("Errore lettura SOLO STRINGA CONFIGURAZIONE EGO - " & ex.Message)
            SCS_EGO("Errore lettura SOLO STRINGA CONFIGURAZIONE EGO - " & ex.Message)
        End Try

        If Not IsNothing(SQ_CON_CONF) Then
            SQ_CON_CONF.Close()
            SCS_EGO("chiudo database in LEGGI_EGO_PER_INVIO_D1MINI")
        End If


        Provenienza = ""
    End Sub

    ''' <summary>
    ''' Fills the form from the EGO table in two passes over separate connections. The first pass
    ''' sets the eight relay labels, and the second sets the hour groups, the slot checkboxes, the
    ''' relay checkboxes and the settings.
    ''' </summary>
    Public Sub LEGGI_CONFIGURAZIONE_EGO()
        Provenienza = "LEGGI_CONFIGURAZIONE_EGO"
        Try

            SCS_EGO("apro database in LEGGI_CONFIGURAZIONE_EGO - 1")
            SQ_CON_CONF = New SQLite.SQLiteConnection(File_DB_CONF)
            SQ_CON_CONF.Open()

            '== CREA COMANDO ==
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand()
            '== SELECT ==
            SQ_CMD_CONF.CommandText = "SELECT * FROM EGO;"
            SQ_READ_CONF = SQ_CMD_CONF.ExecuteReader()

            '-- leggo nomi rele --
            Dim DimensioneVettore, NumeroOrdine As Integer
            ' First pass: only IDs 1 to 8 carry relay names, and other rows are ignored.
            Do While SQ_READ_CONF.Read

                DimensioneVettore = SQ_READ_CONF.Item("Id")
                If DimensioneVettore > 0 And DimensioneVettore < 9 Then EGO_Etic(DimensioneVettore).Text = SQ_READ_CONF.Item("EGO_NomeRele")

            Loop
            SCS_EGO("chiudo database in LEGGI_CONFIGURAZIONE_EGO - 1")
            SQ_CON_CONF.Close()

            ' All eight names must be known before the second pass, because it copies EGO_Etic
            ' texts onto every hour's relay checkboxes, whatever order the rows come back in.
            SCS_EGO("apro database in LEGGI_CONFIGURAZIONE_EGO - 2")
            SQ_CON_CONF = New SQLite.SQLiteConnection(File_DB_CONF)
            SQ_CON_CONF.Open()

            '== CREA COMANDO ==
            SQ_CMD_CONF = SQ_CON_CONF.CreateCommand()
            '== SELECT ==
            SQ_CMD_CONF.CommandText = "SELECT * FROM EGO;"
            SQ_READ_CONF = SQ_CMD_CONF.ExecuteReader()

            '-- leggo la stringa e il nome delle ore --
            Do While SQ_READ_CONF.Read
                DimensioneVettore = SQ_READ_CONF.Item("Id")
                If DimensioneVettore = 24 Then DimensioneVettore = 0
                If NumeroLinguaggio = 0 Then
                    EGO_GroupOra(DimensioneVettore).Text = "Ore " & DimensioneVettore & " "
                Else
                    ' In 12-hour mode, 15 becomes "3 PM", 12 stays "12 PM" and 0 becomes "12 AM".
                    ' Values 1 to 11 keep their number with "AM".
                    If DimensioneVettore > 0 And DimensioneVettore < 12 Then EGO_GroupOra(DimensioneVettore).Text = DimensioneVettore & " AM "
                    If DimensioneVettore > 12 Then EGO_GroupOra(DimensioneVettore).Text = DimensioneVettore - 12 & " PM "
                    If DimensioneVettore = 12 Then EGO_GroupOra(DimensioneVettore).Text = DimensioneVettore & " PM "
                    If DimensioneVettore = 0 Then EGO_GroupOra(DimensioneVettore).Text = DimensioneVettore + 12 & " AM "
                End If

                EGO_StringaSlot(DimensioneVettore) = SQ_READ_CONF.Item("EGO_StringaSlot")
                EGO_AbilSlot(DimensioneVettore) = SQ_READ_CONF.Item("EGO_AbilSlot")

                ' An enable flag of 1 checks the slot and colours it Viola, and 0 clears it and
                ' colours it ViolettoLavanda. Any other value leaves both the check and the colour
                ' as they were.
                If EGO_AbilSlot(DimensioneVettore) = 1 Then
                    EGO_CheckSlot(DimensioneVettore).Checked = True
                    EGO_GroupOra(DimensioneVettore).BackColor = Viola
                End If

                If EGO_AbilSlot(DimensioneVettore) = 0 Then
                    EGO_CheckSlot(DimensioneVettore).Checked = False
                    EGO_GroupOra(DimensioneVettore).BackColor = ViolettoLavanda
                End If


                For ImpostaVettore As Integer = 1 To 8
                    ' Hour 2, relay 3 gives checkbox 2*8+3 = 19, so each hour owns checkboxes
                    ' hour*8+1 to hour*8+8.
                    NumeroOrdine = DimensioneVettore * 8 + ImpostaVettore
                    EGO_OUT = EGO_CheckOra(NumeroOrdine)
                    EGO_OUT.Text = EGO_Etic(ImpostaVettore).Text
                    ' Relay k reads character k-1 of the slot string. A string shorter than eight
                    ' characters makes Substring throw, which ends the whole read in the Catch
                    ' block.
                    If Val(EGO_StringaSlot(DimensioneVettore).Substring(ImpostaVettore - 1, 1)) = 1 Then
                        EGO_OUT.Checked = True
                        EGO_OUT.ForeColor = Rosso
                    End If
                    If Val(EGO_StringaSlot(DimensioneVettore).Substring(ImpostaVettore - 1, 1)) = 0 Then
                        EGO_OUT.Checked = False
                        EGO_OUT.ForeColor = Color.Navy
                    End If

                    If EGO_AbilSlot(DimensioneVettore) = 1 Then
                        EGO_OUT.BackColor = Viola
                    End If
                    If EGO_AbilSlot(DimensioneVettore) = 0 Then
                        EGO_OUT.BackColor = ViolettoLavanda
                    End If

                    Debug.Print("numord " & NumeroOrdine & " " & EGO_OUT.Text & " - " & EGO_OUT.Checked)
                Next


                ' Row 1's settings go both into the globals and into the text boxes, the delay
                ' combo and the all-enabled checkbox, so the form matches what
                ' REGISTRA_CONFIGURAZIONE_EGO later writes back.
                If DimensioneVettore = 1 Then
                    EGO_IP = SQ_READ_CONF.Item("EGO_IP")
                    EGO_Porta = SQ_READ_CONF.Item("EGO_Porta")
                    EGO_TextIp.Text = SQ_READ_CONF.Item("EGO_IP")
                    EGO_TextPorta.Text = SQ_READ_CONF.Item("EGO_Porta")
                    EGO_Ritardo = SQ_READ_CONF.Item("EGO_Ritardo")
                    cmbEGO_Ritardo.Text = SQ_READ_CONF.Item("EGO_Ritardo")
                    EGO_ckbAbilTutto.Checked = SQ_READ_CONF.Item("EGO_AbilTutto")
                    GRAFICA_EGOABILTUTTO()
                End If
            Loop

        Catch ex As Exception
            SCS("Errore lettura CONFIGURAZIONE EGO - " & ex.Message)
            SCS_EGO("Errore lettura CONFIGURAZIONE EGO - " & ex.Message)
        End Try

        If Not IsNothing(SQ_CON_CONF) Then
            SQ_CON_CONF.Close()
            SCS_EGO("chiudo database in LEGGI_CONFIGURAZIONE_EGO - 2")
        End If

        Provenienza = ""
    End Sub


    ''' <summary>
    ''' Sends a fixed string to the device, but only when the reachability test sets
    ''' EGO_RispostaPing to True.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click


        Provenienza = "PULSANTE_EGO"

        ' Overwrites whatever LEGGI_EGO_PER_INVIO_D1MINI last loaded into EGO_Stringa_D1mini.
        EGO_Stringa_D1mini = "1000"
        TEST_PRESENZA_IN_RETE_DI_EGO()
        If EGO_RispostaPing = True Then AZIONE_EGO_INVIO()

        Provenienza = ""
    End Sub
End Class
