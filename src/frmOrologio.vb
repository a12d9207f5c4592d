' Lets the user paint a 24-hour schedule of two mode codes, PCP and POP, with one label per hour,
' and saves each change per hour. The cmdPCP and cmdPOP buttons act as brushes. Each click steps a
' button to its next mode and sets its text, color and tooltip. Clicking an hour label copies the
' brush color onto the label and turns that color into the code stored in PCP_Stato or POP_Stato.
' PCP changes can force the POP of the same hour, and POP hours whose PCP code is 0 are refused.
Imports System.IO.Ports
Imports System.Management

Partial Public Class frmOrologio
    Inherits System.Windows.Forms.Form

    Private Sub frmOrologio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.CenterToScreen()                          'form al centro dello schermo
        Me.Text = VersioneCompleta + " - " + EticOrologio(1)

        ToolTip.AutoPopDelay = 10000                 'ritardo di visualizzazione del tooltip 
        ToolTip.InitialDelay = 1000
        ToolTip.ReshowDelay = 500

        ETICHETTE_OROLOGIO()
        ' Setting the text to the "UTILITY 0" value and then calling the click handler steps the
        ' brush one place, so each button starts on its mode 1, green, with the matching tooltip.
        cmdPCP.Text = "UTILITY" + Space(3) + "0"
        cmdPCP_Click(sender, e)
        cmdPOP.Text = "UTILITY" + Space(3) + "0"
        cmdPOP_Click(sender, e)

        COMBO_SOGLIA()

        ' The text boxes get fixed positions, and each combo is then placed exactly over its text
        ' box and starts hidden.
        txtPCPMIN.Top = 27
        txtPCPMIN.Left = 42
        txtPCPMAX.Top = 27
        txtPCPMAX.Left = 162

        cmbPCPMIN.Top = txtPCPMIN.Top
        cmbPCPMIN.Left = txtPCPMIN.Left
        cmbPCPMAX.Top = txtPCPMAX.Top
        cmbPCPMAX.Left = txtPCPMAX.Left
        cmbPCPMIN.Visible = False
        cmbPCPMAX.Visible = False

        SITUAZIONE_ATTUALE_POP()
        SITUAZIONE_ATTUALE_PCP()

        ' Copies the battery voltage text already shown on the main form.
        lblVoltBatteria.Text = frmMain.lblQPIGS_10_bis.Text

    End Sub


    Private Sub cmdTornaMainDaOrologio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTornaMainDaOrologio.Click
        ' The main form is brought back to full opacity and re-enabled before this form closes.
        frmMain.Opacity = 1
        frmMain.Enabled = True
        Me.Close()
    End Sub

    Private Sub Commandlick(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles lblPOP00.Click, lblPOP01.Click, lblPOP02.Click, lblPOP03.Click, lblPOP04.Click, lblPOP05.Click, _
    lblPOP06.Click, lblPOP07.Click, lblPOP08.Click, lblPOP09.Click, lblPOP10.Click, lblPOP11.Click, lblPOP12.Click, _
    lblPOP13.Click, lblPOP14.Click, lblPOP15.Click, lblPOP16.Click, lblPOP17.Click, lblPOP18.Click, lblPOP19.Click, _
    lblPOP20.Click, lblPOP21.Click, lblPOP22.Click, lblPOP23.Click


        Dim Name As String = CType(sender, Control).Name
        ' The hour index comes from the last two characters of the control name, so "lblPOP07"
        ' gives 7; every handled label ends in 00 to 23.
        Dim Index As Integer = CInt(Name.Substring(Name.Length - 2, 2))

        ' A POP hour cannot be set while the PCP code for the same hour is 0; a message is shown
        ' and nothing changes.
        If PCP_Stato(Index) = 0 Then
            MsgBox(EticOrologio(11), MsgBoxStyle.Critical, EticOrologio(1))
            Exit Sub
        End If
        CType(sender, Control).BackColor = cmdPOP.BackColor

        ' Color to code: red gives 0, light green 1 and yellow 2, the same order as the cmdPOP
        ' cycle; any other color leaves POP_Stato as it was, but it is still saved.
        If CType(sender, Control).BackColor = Rosso Then
            POP_Stato(Index) = 0
        End If
        If CType(sender, Control).BackColor = VerdeChiaro Then
            POP_Stato(Index) = 1
        End If
        If CType(sender, Control).BackColor = Giallo Then
            POP_Stato(Index) = 2
        End If

        REGISTRA_CONFIGURAZIONE_POP_STATO(Index)

    End Sub

    Public Sub CommandTipoAbilitazionePCPclick(ByVal sender As System.Object, ByVal e As System.EventArgs) _
Handles lblTipoAbilitazionePCP23.Click, lblTipoAbilitazionePCP22.Click, lblTipoAbilitazionePCP21.Click, lblTipoAbilitazionePCP20.Click, lblTipoAbilitazionePCP19.Click, lblTipoAbilitazionePCP18.Click, lblTipoAbilitazionePCP17.Click, lblTipoAbilitazionePCP16.Click, lblTipoAbilitazionePCP15.Click, lblTipoAbilitazionePCP14.Click, lblTipoAbilitazionePCP13.Click, lblTipoAbilitazionePCP12.Click, _
lblTipoAbilitazionePCP11.Click, lblTipoAbilitazionePCP10.Click, lblTipoAbilitazionePCP09.Click, lblTipoAbilitazionePCP08.Click, lblTipoAbilitazionePCP07.Click, lblTipoAbilitazionePCP06.Click, lblTipoAbilitazionePCP05.Click, lblTipoAbilitazionePCP04.Click, lblTipoAbilitazionePCP03.Click, lblTipoAbilitazionePCP02.Click, lblTipoAbilitazionePCP01.Click, lblTipoAbilitazionePCP00.Click

        Dim Name As String = CType(sender, Control).Name
        Dim Index As Integer = CInt(Name.Substring(Name.Length - 2, 2))

        ' Toggle: orange goes to black with type 1, and any other color goes to orange with type
        ' 2, so a label of neither color becomes type 2 on its first click.
        If CType(sender, Control).BackColor = Arancio Then
            CType(sender, Control).BackColor = Nero
            CType(sender, Control).ForeColor = Bianco
            CType(sender, Control).Text = EticOrologio(12)
            PCP_TipoAbilitazione(Index) = 1
        Else
            CType(sender, Control).BackColor = Arancio
            CType(sender, Control).ForeColor = Nero
            CType(sender, Control).Text = EticOrologio(13)
            PCP_TipoAbilitazione(Index) = 2
        End If

        REGISTRA_CONFIGURAZIONE_PCP_TIPO_ABILITAZIONE(Index)

    End Sub

    Private Sub CommandPCPclick(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles lblPCP01.Click, lblPCP00.Click, lblPCP02.Click, lblPCP03.Click, lblPCP04.Click, lblPCP05.Click, _
    lblPCP06.Click, lblPCP07.Click, lblPCP08.Click, lblPCP09.Click, lblPCP10.Click, lblPCP11.Click, lblPCP12.Click, _
    lblPCP13.Click, lblPCP14.Click, lblPCP15.Click, lblPCP16.Click, lblPCP17.Click, lblPCP18.Click, lblPCP19.Click, _
    lblPCP20.Click, lblPCP21.Click, lblPCP22.Click, lblPCP23.Click

        Dim Name As String = CType(sender, Control).Name
        Dim Index As Integer = CInt(Name.Substring(Name.Length - 2, 2))

        ' The label takes the brush color, which then picks the code: red 0, light green 1,
        ' magenta 2, yellow 3, matching the cmdPCP cycle.
        CType(sender, Control).BackColor = cmdPCP.BackColor
        'gestione del rosso
        If CType(sender, Control).BackColor = Rosso Then
            ' PCP code 0 also forces the same hour's POP to red and 0, the same rule the POP click
            ' handler enforces.
            PCP_Stato(Index) = 0
            ' Str puts a leading space before a positive number, so Trim is needed, and below 10 a
            ' "0" is added: 7 builds "lblPOP07" and 15 builds "lblPOP15". The lookup goes through
            ' gpbOraPOP.Controls, so the POP labels must sit directly in that group box.
            If Index < 10 Then
                CType(gpbOraPOP.Controls("lblPOP0" + Trim(Str(Index))), Control).BackColor = Rosso
                POP_Stato(Index) = 0
            Else
                CType(gpbOraPOP.Controls("lblPOP" + Trim(Str(Index))), Control).BackColor = Rosso
                POP_Stato(Index) = 0
            End If
        End If
        'gestione del verdechiaro
        If CType(sender, Control).BackColor = VerdeChiaro Then
            PCP_Stato(Index) = 1
        End If
        'gestione del magenta
        If CType(sender, Control).BackColor = Magenta Then
            PCP_Stato(Index) = 2
        End If
        'gestione del giallo
        If CType(sender, Control).BackColor = Giallo Then
            ' PCP code 3 forces the same hour's POP to yellow and code 2.
            PCP_Stato(Index) = 3
            If Index < 10 Then
                CType(gpbOraPOP.Controls("lblPOP0" + Trim(Str(Index))), Control).BackColor = Giallo
                POP_Stato(Index) = 2
            Else
                CType(gpbOraPOP.Controls("lblPOP" + Trim(Str(Index))), Control).BackColor = Giallo
                POP_Stato(Index) = 2
            End If
        End If

        ' Both codes are saved because POP may have been changed above; for green and magenta it
        ' is saved unchanged.
        REGISTRA_CONFIGURAZIONE_PCP_STATO(Index)
        REGISTRA_CONFIGURAZIONE_POP_STATO(Index)

    End Sub

    Private Sub cmdPOP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPOP.Click

        ' The button text holds the state, cycling UTILITY 0, SOL ONLY 1, SBU 2 and back. The
        ' spacing must match exactly; any other text leaves the button unchanged.
        If cmdPOP.Text = "UTILITY" + Space(3) + "0" Then
            cmdPOP.Text = "SOL ONLY" + Space(4) + "1"
            cmdPOP.BackColor = VerdeChiaro
            ToolTip.SetToolTip(cmdPOP, EticOrologio(20))
        Else
            If cmdPOP.Text = "SOL ONLY" + Space(4) + "1" Then
                cmdPOP.Text = "SBU" + Space(3) + "2"
                cmdPOP.BackColor = Giallo
                ToolTip.SetToolTip(cmdPOP, EticOrologio(21))
            Else
                If cmdPOP.Text = "SBU" + Space(3) + "2" Then
                    cmdPOP.Text = "UTILITY" + Space(3) + "0"
                    cmdPOP.BackColor = Rosso
                    ToolTip.SetToolTip(cmdPOP, EticOrologio(22))
                Else
                    'nop
                End If
            End If

        End If

    End Sub

    Private Sub cmdPCP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPCP.Click

        ' Four-step cycle: UTILITY 0, SOL FIRST 1, SOL UTI 2, SOL ONLY 3 and back. Here "SOL ONLY"
        ' is padded with three spaces, not the four used by cmdPOP.
        If cmdPCP.Text = "UTILITY" + Space(3) + "0" Then
            cmdPCP.Text = "SOL FIRST" + Space(3) + "1"
            cmdPCP.BackColor = VerdeChiaro
            ToolTip.SetToolTip(cmdPCP, EticOrologio(23))
        Else
            If cmdPCP.Text = "SOL FIRST" + Space(3) + "1" Then
                cmdPCP.Text = "SOL  UTI" + Space(3) + "2"
                cmdPCP.BackColor = Magenta
                ToolTip.SetToolTip(cmdPCP, EticOrologio(24))
            Else
                If cmdPCP.Text = "SOL  UTI" + Space(3) + "2" Then
                    cmdPCP.Text = "SOL ONLY" + Space(3) + "3"
                    cmdPCP.BackColor = Giallo
                    ToolTip.SetToolTip(cmdPCP, EticOrologio(25))
                Else
                    If cmdPCP.Text = "SOL ONLY" + Space(3) + "3" Then
                        cmdPCP.Text = "UTILITY" + Space(3) + "0"
                        cmdPCP.BackColor = Rosso
                        ToolTip.SetToolTip(cmdPCP, EticOrologio(26))
                    Else
                        'nop
                    End If
                End If
            End If

        End If

    End Sub

End Class
