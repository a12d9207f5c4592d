Imports System.Collections.Generic

' The tests share the program's module globals and forms: they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class InverterTests

    ' USB mode: a QMOD command goes through the HID stand-in and its reply reaches the decoder.
    <Fact>
    Public Sub QMOD_via_USB_arriva_al_decoder()
        Dim FileRisposte As String = Path.Combine(Path.GetTempPath(), "hid_risposte_test.txt")
        File.WriteAllText(FileRisposte, "QMOD" & vbTab & "B" & vbLf)
        Environment.SetEnvironmentVariable("HID_REPLY_FILE", FileRisposte)

        Dim Principale As frmMain = Global.mivobex.My.MyProject.Forms.frmMain
        CREA_FILE_MIVOBEX_CONF()
        CARICA_CRCTAB()
        TipoCom = 2
        Assert.True(FindTheHid(Principale))
        InverterMode = ""
        Principale.NEW_PREPARA_INVIO_DATI_A_INVERTER("QMOD")

        Assert.Equal("B", InverterMode)
    End Sub

End Class
