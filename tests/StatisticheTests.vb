Imports System.Net

''' <summary>
''' Checks that opening frmStatistiche writes generale.html from the DATI rows and that the
''' program's own web server on PortaWeb serves it. The test seeds three rows for today and one for
''' three days ago, picks a free port, then downloads the page twice: first for the day, then after
''' choosing the weekly period and redrawing.
''' </summary>
Public Class StatisticheTests

    ' Opening Statistics as frmMain's button does (frmStatistiche.Show()): generale.html is built from
    ' today's DATI rows, with their battery volts as the tooltips, and the local web server on
    ' PortaWeb serves it; the weekly period adds a row of three days ago.
    <Fact>
    Public Sub Statistiche_scrive_i_dati_e_il_server_li_serve()
        CREA_FILE_MIVOBEX_DATI()
        Dim Oggi As String = Date.Today.ToString("yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture)
        Dim TreGiorniFa As String = Date.Today.AddDays(-3).ToString("yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture)
        Using Con As New Finisar.SQLite.SQLiteConnection(File_DB_DATI)
            Con.Open()
            ' Today's and three-days-ago rows are removed first so reruns cannot leave extra
            ' points in the series.
            Dim Cmd As New Finisar.SQLite.SQLiteCommand("DELETE FROM DATI WHERE DATE(DataOra) IN (@g, @t)", Con)
            Cmd.Parameters.AddWithValue("@g", Oggi)
            Cmd.Parameters.AddWithValue("@t", TreGiorniFa)
            Cmd.ExecuteNonQuery()
            ' Grid load (QMOD L, threshold C off) at 10:00-10:02: the red series
            For Minuto As Integer = 0 To 2
                Cmd = New Finisar.SQLite.SQLiteCommand("INSERT INTO DATI (DataOra, QMOD, QPIGS_7, QPIGS_10, QPIGS_17, QPIGS_21, QPIGS_21_TOT, QPIGS_22, Soglia_C, Weather_Ico) VALUES (@d, 'L', @w, 55.5, 0, 0, 0, 0, 0, '')", Con)
                Cmd.Parameters.AddWithValue("@d", Oggi & " 10:0" & Minuto & ":00")
                ' Watts 1501, 1502 and 1503 at 10:00 to 10:02 should appear between nulls as
                ' "null, 1501, 1502, 1503, null".
                Cmd.Parameters.AddWithValue("@w", 1501 + Minuto)
                Cmd.ExecuteNonQuery()
            Next
            ' A new command reuses the insert text with fresh parameters for one row three days
            ' ago, whose 1777 must show only in the weekly page.
            Cmd = New Finisar.SQLite.SQLiteCommand(Cmd.CommandText, Con)
            Cmd.Parameters.AddWithValue("@d", TreGiorniFa & " 09:00:00")
            Cmd.Parameters.AddWithValue("@w", 1777)
            Cmd.ExecuteNonQuery()
        End Using
        ' Port 0 lets the system pick a free port, which is released and handed to PortaWeb for
        ' the program's server.
        Dim Libera As New Sockets.TcpListener(IPAddress.Loopback, 0)
        Libera.Start()
        PortaWeb = CType(Libera.LocalEndpoint, IPEndPoint).Port
        Libera.Stop()

        File.Delete(FolderGraph & "\generale.html")
        Dim Statistiche As frmStatistiche = Global.mivobex.My.MyProject.Forms.frmStatistiche
        Statistiche.Show()
        Try
            ' Proxy Nothing sends the request straight to loopback, whatever default proxy another
            ' test has set.
            Dim Pagina As String = New WebClient() With {.Proxy = Nothing}.DownloadString("http://127.0.0.1:" & PortaWeb & "/generale.html")
            Assert.Contains("null, 1501, 1502, 1503, null", Pagina)
            Assert.Matches("tooltips:[^\n]*55\.5", Pagina)
            Assert.DoesNotContain("1777", Pagina)
            Statistiche.rdbPerSet.Checked = True
            Statistiche.btnGrafico.PerformClick()
            Pagina = New WebClient() With {.Proxy = Nothing}.DownloadString("http://127.0.0.1:" & PortaWeb & "/generale.html")
            Assert.Contains("1777", Pagina)
        Finally
            Statistiche.Close()
        End Try
    End Sub

End Class
