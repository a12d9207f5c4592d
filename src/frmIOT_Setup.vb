' Edits the Sonoff threshold settings. Loading the form centres it, sets its title, fills the
' captions from the EticIOT and EticMain text arrays, then asks frmIoT to read the stored Sonoff
' configuration. The return button saves the thresholds to the SONOFF table of the configuration
' SQLite database, then makes frmIoT visible and usable again and closes this form. The database
' work goes through the shared SQ_CON_CONF, SQ_CMD_CONF and SQ_READ_CONF variables, not through
' locals.
Option Strict On
Option Explicit On
Imports Finisar.SQLite


Public Class frmIOT_Setup

    Private Sub frmIOT_Setup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call CenterToScreen()
        Text = (VersioneCompleta & " - " & EticIOT(1) & " - SETUP")

        cmdTorna_A_IOT_daIOT_Setup.Focus()

        ' Carica Etichette
        Call ETICHETTE_IOT_SETUP()

        Call frmIoT.LEGGI_CONFIGURAZIONE_SONOFF()
    End Sub

    Private Sub cmdTorna_A_IOT_daIOT_Setup_Click(sender As Object, e As EventArgs) Handles cmdTorna_A_IOT_daIOT_Setup.Click
        ' Saving runs before frmIoT is re-enabled. Save errors are caught and shown inside the
        ' save method, so the form still closes even when saving fails.
        Call REGISTRA_CONFIGURAZIONE_SOGLIE_SONOFF()
        frmIoT.Opacity = 1
        frmIoT.Enabled = True
        Call Me.Close()
    End Sub

    ''' <summary>
    ''' Several captions copy the text of other labels rather than reading the arrays again. Label4,
    ''' Label6, Label7, Label8, Label12 and Label16 must therefore be set before the copies below.
    ''' </summary>
    Public Sub ETICHETTE_IOT_SETUP()
        pbpAssDaBatt.Text = (EticIOT(47))
        Label1.Text = (EticIOT(48))
        Label12.Text = (EticIOT(46))
        Label11.Text = (Trim(EticMain(24)))
        gpb2.Text = (EticIOT(49))
        Label9.Text = (EticMain(7).ToUpper)
        Label5.Text = (EticIOT(50))
        Label13.Text = (EticIOT(46))
        Label14.Text = (Trim(EticMain(24)))
        gpb3.Text = (EticIOT(38).ToUpper)
        Label6.Text = (EticIOT(51))
        Label8.Text = (EticIOT(52))
        Label7.Text = (EticIOT(53))
        Label4.Text = (EticIOT(42))
        Label3.Text = (EticIOT(42))
        Label15.Text = (EticIOT(46))
        Label16.Text = (Trim(EticMain(24)))
        gpb4.Text = (EticIOT(56).ToUpper)
        ' These copies take the captions set above, so the fourth group shows the same wording as
        ' the third.
        Label20.Text = (Label6.Text)
        Label18.Text = (Label8.Text)
        Label21.Text = (Label4.Text)
        Label22.Text = (Label4.Text)
        Label19.Text = (Label7.Text)
        Label17.Text = (Label16.Text)
        Label10.Text = (Label12.Text)

        gpb5.Text = (EticIOT(67).ToUpper)
        Label34.Text = (EticIOT(68).ToUpper)
        Label35.Text = (EticIOT(69))
        Label26.Text = (Label12.Text)
        Label27.Text = (Trim(EticMain(24)))
    End Sub

    ''' <summary>
    ''' Each of the four SONOFF rows gets its own SONOFF_Abilitato value from the array at that
    ''' row's index. All four rows get the same threshold text from the text boxes. Values are
    ''' stored as quoted text, with each single quote doubled, so 5'0 becomes '5''0'.
    ''' </summary>
    Public Sub REGISTRA_CONFIGURAZIONE_SOGLIE_SONOFF()
        SQ_CON_CONF = New Finisar.SQLite.SQLiteConnection(File_DB_CONF)
        SQ_CON_CONF.Open()
        ' The reader is opened and closed straight away. The same command object is then reused
        ' for every UPDATE by replacing its CommandText.
        SQ_CMD_CONF = New SQLiteCommand(("SELECT * FROM SONOFF"), SQ_CON_CONF)
        SQ_READ_CONF = SQ_CMD_CONF.ExecuteReader
        SQ_READ_CONF.Close()
        AlmenoUnSonoffAbilitato = False
        Try
            ' Ids 1 to 4 are written in order. An UPDATE for an Id with no row changes nothing and
            ' raises no error.
            For N_Gruppo As Integer = 1 To 4
                'abil -abil
                SQ_CMD_CONF.CommandText = "UPDATE SONOFF SET SONOFF_Abilitato = '" & CStr(SONOFF_Abilitato(N_Gruppo)) & "' "
                SQ_CMD_CONF.CommandText &= "WHERE Id = " & N_Gruppo & "; "
                SQ_CMD_CONF.ExecuteNonQuery()
                ' This runs after the row's enabled flag is written and before its thresholds are
                ' written.
                Call frmIoT.ABIL_DISABIL_FRM_SONOFF(N_Gruppo)
                SQ_CMD_CONF.CommandText = String.Empty
                SQ_CMD_CONF.CommandText &= "UPDATE SONOFF SET "
                SQ_CMD_CONF.CommandText &= "SONOFF_SogliaSurplus = '" & txtSONOFF_SogliaSurplus.Text.Replace("'", "''") & "', "
                SQ_CMD_CONF.CommandText &= "SONOFF_SogliaCrepuscolare = '" & txtSONOFF_SogliaCrepuscolare.Text.Replace("'", "''") & "', "
                SQ_CMD_CONF.CommandText &= "SONOFF_TempON= '" & txtSONOFF_TempON.Text.Replace("'", "''") & "', "
                SQ_CMD_CONF.CommandText &= "SONOFF_TempOFF= '" & txtSONOFF_TempOFF.Text.Replace("'", "''") & "', "
                SQ_CMD_CONF.CommandText &= "SONOFF_Surplus_Isteresi = '" & txtSONOFF_Surplus_Isteresi.Text.Replace("'", "''") & "', "
                SQ_CMD_CONF.CommandText &= "SONOFF_Crepuscolare_Isteresi = '" & txtSONOFF_Crepuscolare_Isteresi.Text.Replace("'", "''") & "', "
                SQ_CMD_CONF.CommandText &= "SONOFF_Temperatura_Isteresi = '" & txtSONOFF_Temperatura_Isteresi.Text.Replace("'", "''") & "', "
                SQ_CMD_CONF.CommandText &= "SONOFF_TempTemprumON= '" & txtSONOFF_TempTemprumON.Text.Replace("'", "''") & "', "
                SQ_CMD_CONF.CommandText &= "SONOFF_TempTemprumOFF= '" & txtSONOFF_TempTemprumOFF.Text.Replace("'", "''") & "', "
                SQ_CMD_CONF.CommandText &= "SONOFF_Temperatura_Temprum_Isteresi = '" & txtSONOFF_Temperatura_Temprum_Isteresi.Text.Replace("'", "''") & "', "
                SQ_CMD_CONF.CommandText &= "SONOFF_SogliaSurplusSenzaFloat = '" & txtSONOFF_SogliaSurplusSenzaFloat.Text.Replace("'", "''") & "', "
                SQ_CMD_CONF.CommandText &= "SONOFF_Surplus_Isteresi_Senza_Float = '" & txtSONOFF_Surplus_Isteresi_Senza_Float.Text.Replace("'", "''") & "', "
                SQ_CMD_CONF.CommandText &= "SONOFF_Su_Assorbimento = '" & txtSONOFF_Su_Assorbimento.Text.Replace("'", "''") & "', "
                ' For the SOC fields, dots are also removed before quoting, so 1.000 is stored as
                ' 1000.
                SQ_CMD_CONF.CommandText &= "SONOFF_SOC_ON= '" & txtSONOFF_SOC_ON.Text.Replace(".", "").Replace("'", "''") & "', "
                SQ_CMD_CONF.CommandText &= "SONOFF_SOC_OFF= '" & txtSONOFF_SOC_OFF.Text.Replace(".", "").Replace("'", "''") & "' "
                SQ_CMD_CONF.CommandText &= "WHERE Id = " & N_Gruppo & "; "
                SQ_CMD_CONF.ExecuteNonQuery()
            Next
        Catch ex As Exception
            ' An exception ends the loop early. Rows already updated stay changed, because the
            ' updates are not wrapped in a transaction.
            MessageBox.Show(("Errore su registra configurazione SOGLIE_SONOFF" & vbNewLine & Now() & vbNewLine & ex.Message))
        Finally
            ' The connection is closed whether the updates succeed or fail.
            If Not IsNothing(SQ_CON_CONF) Then
                SQ_CON_CONF.Close()
            End If
        End Try
    End Sub

    Private Sub txtSONOFF_BattMinOFF_TextChanged(sender As Object, e As EventArgs) Handles txtSONOFF_BattMinOFF.TextChanged

    End Sub

    Private Sub txtSOC_ON_TextChanged(sender As Object, e As EventArgs) Handles txtSONOFF_SOC_ON.TextChanged

    End Sub

    Private Sub txtSOC_OFF_TextChanged(sender As Object, e As EventArgs) Handles txtSONOFF_SOC_OFF.TextChanged

    End Sub
End Class
