Imports System.Windows.Forms
Imports Finisar.SQLite

''' <summary>
''' Drives Setup, Impianto and the slot clock form through their controls, then reads back with
''' Leggi what the program stored in the configuration database, or reopens the form to see it shown
''' again. xUnit builds a new instance for each test, so the constructor rebuilds the databases
''' through frmStart every time and points the default web proxy at a closed loopback port; Dispose
''' puts the earlier proxy back. Principale is the shared default frmMain, whose controls open the
''' forms under test.
''' </summary>
Public Class SetupTests
    Implements IDisposable

    ''' <summary>
    ''' Captured before the constructor body replaces it, so Dispose can restore the proxy that
    ''' other test classes expect.
    ''' </summary>
    Private ReadOnly ProxyPrima As Net.IWebProxy = Net.WebRequest.DefaultWebProxy
    Private ReadOnly Principale As frmMain = Global.mivobex.My.MyProject.Forms.frmMain

    ' The databases are made as the start makes them (its log folder first, or the start's first
    ' log line stops on a message box); the subscription and version requests go to a closed
    ' loopback port.
    Public Sub New()
        ' Port 9 on loopback has nothing listening, so requests through the proxy fail at once
        ' instead of leaving the machine.
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:9")
        Directory.CreateDirectory(FolderDb)
        ' Without the old file, frmStart's Load creates the database afresh as on a first run.
        If File.Exists(FileDbMivobex_CONF_ConPath) Then File.Delete(FileDbMivobex_CONF_ConPath)
        Dim Avvio As New frmStart()
        Avvio.Show()
        ' Showing the form runs its Load, which does the creating; it is closed straight away.
        Avvio.Close()
        ' The tray icon and its balloon go before the display does.
        Global.mivobex.My.MyProject.Forms.frmMain.NotifyIconStart.Visible = False
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Net.WebRequest.DefaultWebProxy = ProxyPrima
    End Sub

    ' pctSetup on the main window opens Setup.
    Private Function ApriSetup() As frmSetup
        DeviceTests.Premi(Principale.pctSetup)
        ' Returns the default frmSetup instance, the one the click is expected to have opened.
        Return Global.mivobex.My.MyProject.Forms.frmSetup
    End Function

    ''' <summary>
    ''' Opens a new connection per query and returns the first column of the first row; integer
    ''' columns come back as Long, hence the 4500L and 8L in the assertions.
    ''' </summary>
    Private Shared Function Leggi(Sql As String) As Object
        Dim Connessione As New SQLiteConnection(File_DB_CONF)
        Connessione.Open()
        Dim Valore = New SQLiteCommand(Sql, Connessione).ExecuteScalar()
        Connessione.Close()
        Return Valore
    End Function

    <Fact>
    Public Sub Impostazioni_registrate_e_mostrate_alla_riapertura()
        Dim Setup = ApriSetup()
        Setup.txtWebNome.Text = "Casa mia"
        DeviceTests.Premi(Setup.txtWebNome, "OnLostFocus")
        Setup.chkVerboseAbilitato.Checked = True
        Setup.rdbPagina_2.Checked = True
        Setup.txtOrarioRestartRilascioMemoria.Text = "03:15"
        Setup.chkRRM_Abilitato.Checked = True
        ' Index 3 is expected to be stored as America/Chicago.
        Setup.cmbTimeZone.SelectedIndex = 3
        ' Returning to the main window is what writes the values; reopening afterwards checks they
        ' are read back, with the space in the name stored and shown as an underscore.
        Setup.cmdTornaMainDaSetup.PerformClick()

        Assert.Equal("Casa_mia", Leggi("SELECT WebNome FROM CONF WHERE Id = 1"))
        Assert.Equal("03:15", Leggi("SELECT OrarioRestartRilascioMemoria FROM CONF WHERE Id = 1"))
        Assert.Equal("America/Chicago", Leggi("SELECT TimeZoneStringa FROM CONF WHERE Id = 1"))
        Setup = ApriSetup()
        Assert.Equal("Casa_mia", Setup.txtWebNome.Text)
        Assert.True(Setup.chkVerboseAbilitato.Checked)
        Assert.Equal("03:15", Setup.txtOrarioRestartRilascioMemoria.Text)
        Assert.True(Setup.chkRRM_Abilitato.Checked)
        Assert.Equal(3, Setup.cmbTimeZone.SelectedIndex)
        Setup.cmdTornaMainDaSetup.PerformClick()
    End Sub

    <Fact>
    Public Sub Pulsante_di_pagina_mostra_la_sua_pagina()
        Dim Setup = ApriSetup()
        Setup.rdbPagina_3.Checked = True

        Assert.True(Setup.pnlPagina_3.Visible)
        Assert.False(Setup.pnlPagina_1.Visible Or Setup.pnlPagina_2.Visible)
        Setup.cmdTornaMainDaSetup.PerformClick()
    End Sub

    <Fact>
    Public Sub Impianto_registra_i_suoi_valori()
        Dim Setup = ApriSetup()
        Setup.btnImpianto.PerformClick()
        Dim Impianto = Global.mivobex.My.MyProject.Forms.frmImpianto
        Impianto.txtImpiantoTotWattPannelli.Text = "4500"
        Impianto.rdbQtyBatterie8.Checked = True
        Impianto.btnSetup.PerformClick()

        Assert.Equal(4500L, Leggi("SELECT ImpiantoTotWattPannelli FROM IMPIANTO WHERE Id = 1"))
        Assert.Equal(8L, Leggi("SELECT ImpiantoQtyBatteriePerBanco FROM IMPIANTO WHERE Id = 1"))
        ' Setup must be enabled again once Impianto has stored its values.
        Assert.True(Setup.Enabled)
        Setup.cmdTornaMainDaSetup.PerformClick()
    End Sub

    ' The folder chosen in Setup (the dialog keeps the one shown) receives both databases at the
    ' nightly run.
    <Fact>
    Public Sub Backup_notturno_copia_i_due_database()
        Dim Cartella As String = Path.Combine(Path.GetTempPath(), "mivobex_test_backup")
        If Directory.Exists(Cartella) Then Directory.Delete(Cartella, True)
        Directory.CreateDirectory(Cartella)
        Dim Setup = ApriSetup()
        Setup.rdbPagina_2.Checked = True
        Setup.chkBackUpAbilitato.Checked = True
        Setup.lblBackUpPath.Text = Cartella
        ' The folder dialog stays open inside PerformClick; this timer ticks in the dialog's
        ' message loop and closes the last open form, the dialog, after 300 ms so the test can go
        ' on.
        Dim Chiudi As New Timer With {.Interval = 300}
        AddHandler Chiudi.Tick, Sub()
                                    Chiudi.Stop()
                                    Application.OpenForms(Application.OpenForms.Count - 1).Close()
                                End Sub
        Chiudi.Start()
        Setup.cmdBackUpPath.PerformClick()
        Setup.cmdTornaMainDaSetup.PerformClick()

        ' MEZZANOTTE runs on its own thread and is joined, so the copies are finished before the
        ' folder is searched.
        Dim Notte As New Threading.Thread(AddressOf Principale.MEZZANOTTE)
        Notte.Start()
        Notte.Join()

        ' Subfolders are searched and only file names compared, so the backup may sit in any
        ' folder layout under Cartella.
        Dim Copiati = Directory.GetFiles(Cartella, "*.db", SearchOption.AllDirectories).Select(Function(f) Path.GetFileName(f))
        Assert.Contains(FileDbMivobex_CONF, Copiati)
        Assert.Contains(FileDbMivobex_DATI, Copiati)
    End Sub

    ' An hour of slot 2 takes slot 2's button state and leaves slot 1's hour as it was; both slots
    ' stored as enabled open enabled and stay so.
    <Fact>
    Public Sub Ora_dello_slot_2_registra_lo_stato_dello_slot_2()
        ' Both slots are enabled directly in the database before the form opens, to check it shows
        ' the stored state and does not change it.
        Dim Connessione As New SQLiteConnection(File_DB_CONF)
        Connessione.Open()
        Dim Abilita As New SQLiteCommand("UPDATE POP_SLOT_CONF SET POP_SLOT_1_Abilitato = 1, POP_SLOT_2_Abilitato = 1 WHERE Id = 1", Connessione)
        Abilita.ExecuteNonQuery()
        Connessione.Close()
        DeviceTests.Premi(Principale.pctOrologioSlot)
        Dim Slot = Global.mivobex.My.MyProject.Forms.frmOrologioSlot
        Assert.True(Slot.chkPOP_SLOT_2_Abilitato.Checked)
        Assert.Equal(1L, Leggi("SELECT POP_SLOT_2_Abilitato FROM POP_SLOT_CONF WHERE Id = 1"))
        ' Slot 1's hour 5 value is kept to prove the slot 2 click leaves it alone.
        Dim Slot1Prima = Leggi("SELECT POP_SLOT_1_Stato FROM POP_SLOT_CONF WHERE Id = 5")
        ' With hour 5 in state 1 and slot 2 selected, the click on label 05 is expected to store 2
        ' in slot 2's column only.
        PCP_Stato(5) = 1
        Slot.cmdPOP_SLOT_2.PerformClick()
        DeviceTests.Premi(Slot.lblPOP_SLOT_2_05)
        Slot.Close()

        Assert.Equal(2L, Leggi("SELECT POP_SLOT_2_Stato FROM POP_SLOT_CONF WHERE Id = 5"))
        Assert.Equal(Slot1Prima, Leggi("SELECT POP_SLOT_1_Stato FROM POP_SLOT_CONF WHERE Id = 5"))
    End Sub

End Class
