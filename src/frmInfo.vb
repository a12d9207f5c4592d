''' <summary>
''' Shows the program version and host system details (operating system, service pack, processor,
''' memory, screen resolution) in a window that starts compact and widens to reveal them. On load it
''' sets captions from the EticInfo text table, runs POPOLA_INFO_SISTEMA and then
''' VISUALIZZA_INFO_SISTEMA, which puts shared values into labels and writes some of them back
''' (SysOperativo, MemTotale, RisolMonitor, Mac). The MAC address, disk serial and user-count labels
''' are visible only when SerialNumber equals one of two fixed values. The return button re-enables
''' frmMain and frmProCon and sets full opacity on four forms before closing.
''' </summary>
Public Class frmInfo

   '[/ EVENTI \]
   '[\ --------------------------------------------------------------- /]

   Private Sub cmdTornaMainDaInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTornaMainDaInfo.Click
      frmMain.Enabled = True
      frmMain.Opacity = 100
      frmProCon.Enabled = True
      frmProCon.Opacity = 100
      frmGraDin.Opacity = 100
      frmBMV702.Opacity = 100
      Me.Close()
   End Sub

   Public Sub frmInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
      ' 252 is the compact width that cmdInfoSistema_Click toggles against 624.
      Me.Width = 252
      Me.Height = 462
      ETICHETTE_INFO()
      POPOLA_INFO_SISTEMA()
      VISUALIZZA_INFO_SISTEMA()
      CenterToScreen()

      ' The same two serial numbers also reveal the MAC and disk rows in VISUALIZZA_INFO_SISTEMA.
      If SerialNumber = "00001710260196" Or SerialNumber = "92931512101468" Then
         lblQtyUsers.Visible = True
         lblQtyUsers.Text = QtyUsers & " utenti"
      Else
         lblQtyUsers.Visible = False
      End If

   End Sub

   Sub VISUALIZZA_INFO_SISTEMA()
      lblVersione.Text = "Ver. " & NumeroVersione
      lblSO_TEXT.Text = SysOperativo
      lblNumeroTecnicoSO_TEXT.Text = NumTecnicoSO

      'SERVICE PACK INSTALLATO
      Dim Servizio As String
      Servizio = System.Environment.OSVersion.ServicePack.ToString
      If Servizio.Length > 0 Then
         ' Only the last character of the service pack string is kept, so "Service Pack 3" appends
         ' " - SP 3".
         SysOperativo = SysOperativo & " - " & "SP " & Servizio.Substring(Servizio.Length - 1, 1)
         lblSO_TEXT.Text = SysOperativo
      End If

      lblProcessore_TEXT.Text = InfoProcessore
      ' Example: 8589934592 bytes / 1073741824 gives 8 Gb.
      MemTotale = CInt(My.Computer.Info.TotalPhysicalMemory / 1073741824).ToString & " Gb"
      lblMemoria_TEXT.Text = MemTotale

      ' The size of your screen.
      Dim monitorSize As String = My.Computer.Screen.Bounds.Size.ToString

      Dim Width As Integer : Dim Height As String
      Width = My.Computer.Screen.Bounds.Width
      Height = My.Computer.Screen.Bounds.Height
      RisolMonitor = Trim(Width.ToString()) & " X " & Trim(Height.ToString)
      lblMonitor_TEXT.Text = RisolMonitor
      lblMonitor_TEXT.ForeColor = Nero
      Dim MACAddress As Net.NetworkInformation.NetworkInterface()
      ' Below 1024 x 768 the resolution turns red and gains the EticInfo(1) text on a new line.
      If Width < 1024 Or Height < 768 Then
         lblMonitor_TEXT.ForeColor = Rosso
         lblMonitor_TEXT.Text += vbCrLf & EticInfo(1)
      End If

      ' These rows start hidden, but the MAC and disk values below are still read and set either
      ' way.
      Label3.Visible = False : Label4.Visible = False
      LineShape7.Visible = False : LineShape8.Visible = False
      lblMAC_TEXT.Visible = False : lblHD_TEXT.Visible = False
      If Variabili.SerialNumber = "00001710260196" Or Variabili.SerialNumber = "92931512101468" Then
         Label3.Visible = True : Label4.Visible = True
         LineShape7.Visible = True : LineShape8.Visible = True
         lblMAC_TEXT.Visible = True : lblHD_TEXT.Visible = True

      End If

      MACAddress = System.Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces()
      Mac = MACAddress(0).GetPhysicalAddress.ToString() 'restituisce l'id del primo dispositivo
      lblMAC_TEXT.Text = Mac

      ' NumeroSerialeHD is read on the next line, so this call must come first.
      TROVA_NUMERO_HARD_DISK()

      lblHD_TEXT.Text = NumeroSerialeHD

   End Sub

   Private Sub cmdInfoSistema_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInfoSistema.Click
      ' Each click swaps between the compact and wide layouts, then resets the height and
      ' recenters.
      If Me.Width = 252 Then
         Me.Width = 624
      Else
         Me.Width = 252
      End If
      Me.Height = 462
      CenterToScreen()
   End Sub

   Sub ETICHETTE_INFO()

      Label6.Text = "® " & EticInfo(2) & " 2003 - 2018" 'Marchio Registrato  
      cmdInfoSistema.Text = EticInfo(3) 'Info Sistema
      lblSO.Text = EticInfo(4) 'Sistema Operativo
      lblNumeroTecnicoSO.Text = EticInfo(5) 'Numero Tecnico SO
      lblMemoria.Text = EticInfo(6) 'Memoria

   End Sub

End Class
