''' <summary>
''' Tests reading a USB inverter on a background thread while a timer shows the results. Start
''' launches one worker that, every 100 ms, asks the main form to decode a message and builds the
''' Avanzo status text. The 250 ms timer copies that text and the shared inverter values into the
''' text boxes on the UI thread. The worker and the UI share Avanzo, Conto and the STOPWorkerUNO
''' flag, which ends the loop.
''' </summary>
Public Class frmThreadTest
    Dim WorkerThread As System.Threading.Thread
    Dim NewVal As Integer
    Dim StopThread As Boolean = True
    Dim StopThread_USB As Boolean = True ' -----> variabile per lo stop del thread USB
    Dim WorkerUNO As System.Threading.Thread
    Dim STOPWorkerUNO As Boolean = False
    Dim Avanzo As String
    Dim Conto As Double
    Dim Palleggio As Integer = 1
    Dim MainForm As frmMain ' -----> form principale mostrato, preso sul thread UI

    Private Sub frmThreadTest_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TimerEseguiUSB.Interval = 250
        TimerEseguiUSB.Enabled = False
        If PassatoDaCheckInverterUSB = False Then
            FindTheHid(Me)
            If FindTheHid(Me) = True Then
                InverterPresente = True
                PassatoDaCheckInverterUSB = True
                Debug.Print("inverter trovato da main")
                frmMain.pctUSB.Visible = True

            End If
        End If

    End Sub

    Private Sub btnStart_Click(sender As Object, e As EventArgs) Handles btnStart.Click

        TimerEseguiUSB.Enabled = True
        ' A running worker that has not been asked to stop makes the click do nothing; a worker
        ' that is stopping is joined first, so only one loop ever runs.
        If WorkerUNO IsNot Nothing AndAlso WorkerUNO.IsAlive Then
            If STOPWorkerUNO = False Then Exit Sub
            WorkerUNO.Join()
        End If
        ' Visual Basic default form instances are per-thread, so frmMain must be read here and not
        ' inside the worker.
        MainForm = frmMain
        STOPWorkerUNO = False
        WorkerUNO = New System.Threading.Thread(AddressOf LEGGI_USB)
        WorkerUNO.Name = "NEW_USB"
        WorkerUNO.IsBackground = True
        WorkerUNO.Start()


    End Sub

    Private Sub LEGGI_USB()
        Do Until STOPWorkerUNO = True

            Conto = Conto + 0.1
            MainForm.NEW_DECODIFICA_MESSAGGIO()



            ' Conto grows by 0.1 each pass, so after three passes it is about 0.3.
            Avanzo = "Avanzo_" & Conto & " --- " & txtDatiInOut_VARIABILE
            Threading.Thread.Sleep(100)
        Loop
    End Sub
    Private Sub TimerESEGUIusb_Tick(sender As Object, e As EventArgs) Handles TimerEseguiUSB.Tick
        TextBox1.Text = Avanzo
        TextBox2.Text = QPIGS_2.ToString & " V"
        TextBox3.Text = QPIRI_12
        TextBox4.Text = SerialNumber
        TextBox1.Refresh()


    End Sub

    Private Sub btnStopThread_Click(sender As Object, e As EventArgs) Handles btnStopThread.Click

        STOPWorkerUNO = True

    End Sub

    Private Sub frmThreadTest_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        TimerEseguiUSB.Enabled = False
        STOPWorkerUNO = True
    End Sub

    Private Sub btnStopTimer_Click(sender As Object, e As EventArgs) Handles btnStopTimer.Click

        ' Toggling the timer only pauses the display; the worker keeps running.
        If TimerEseguiUSB.Enabled = True Then
            TimerEseguiUSB.Enabled = False
        Else
            TimerEseguiUSB.Enabled = True
        End If

    End Sub
End Class
