' Holds the program's global state as Public fields shared by every form and by the worker threads
' referenced here, with no locking in this module. Initializers run top to bottom in the module's
' shared constructor on first use of any member, so a field can only be built from fields above
' it. Several initializers read controls from the default instances of five forms, so that first
' use also creates any of those forms not yet created. Most control arrays repeat their first
' control at index 0 so that indexes 1 to N match the numbered controls.
Imports System.Threading

Module Variabili

    ''' <summary>
    ''' Fields with no initializer take the language defaults: False for Boolean, 0 for numbers,
    ''' Nothing for String, for object references and for arrays declared without a size,
    ''' Date.MinValue for Date and Color.Empty for Color. A String still at Nothing joins with &amp;
    ''' as empty text, but calling a member on it, such as .Length or .Trim, throws
    ''' NullReferenceException until something assigns it.
    ''' </summary>
    Public BottonePremuto As Boolean
    Public BottonePremuto2 As Boolean
    Public FilesDiSupporto_NON_Presenti As Integer
    ''' <summary>
    ''' Holds a reference to a frmStart form and stays Nothing until a caller assigns one. Declaring
    ''' it creates no form, unlike the control arrays further down, which build the default
    ''' instances of the forms they read.
    ''' </summary>
    Public FormStart As frmStart
    ''' <summary>
    ''' Declared without a size, so it is Nothing rather than an empty array; reading .Length,
    ''' indexing it or running a For Each over it throws until a ReDim or an assignment gives it an
    ''' array.
    ''' </summary>
    Public DataByte() As Byte
    Public SecondiMancantiAlloStartAutomatico As Integer
    Public countPOP As Long
    Public countPCP As Long
    Public QtyUsers As Integer
    Public PrimaInstallazione As Integer
    '
    Public ToolTip As New ToolTip()
    Public FileDbLog As String
    Public FileDbDati As String
    Public FileDbPosta As String
    Public FileDbWeather As String
    ''' <summary>
    ''' Both tables have 256 entries, indexes 0 to 255, one per possible byte value, so any byte can
    ''' index them directly. They hold only zeros until code elsewhere fills them. CRCtab is Long,
    ''' 64 bits in .NET, while aCRC16Table is Integer, 32 bits, already wider than a 16-bit entry
    ''' needs.
    ''' </summary>
    Public CRCtab(0 To 255) As Long
    Public aCRC16Table(0 To 255) As Integer
    ''' <summary>
    ''' These error counters are Long, so they can climb to 9223372036854775807 instead of Integer's
    ''' 2147483647 before an increment overflows.
    ''' </summary>
    Public ErroriNAK As Long
    Public ErroriStringa0 As Long
    Public ErroriStringa0perLabel As Long
    Public ErroriStringaErrata As Long
    ''' <summary>
    ''' ImpiantoParallelo and ImpiantoTrifase are Integer, not Boolean, so each can hold more than
    ''' the two values a flag would allow.
    ''' </summary>
    Public ImpiantoParallelo As Integer
    Public ImpiantoTrifase As Integer
    Public Trial As Boolean = False
    Public STARTandGO As Boolean = False
    Public SerialePronta As Boolean
    '---------------------------------------------------------------------Q P I G S----------
    Public QPIGS_PAR_W As Double ' in Watt - massimo letto
    Public QPIGS_PAR_V As Double ' in VOLT - massimo letto
    Public QPIGS_PAR_C As Double ' in vs CORRENTE
    Public QPIGS_PAR_AC As Double 'Corrente di Carica
    Public QPIGS_PAR_AS As Double 'Corrente di Scarica

    Public QPGS_1_K As Integer
    Public QPGS_1_L As Integer
    Public QPGS_1_P As Double
    Public QPGS_1_X As Integer
    Public QPGS_1_Z As Double
    Public QPGS_1_a As Integer
    Public QPGS_1_b As Integer

    Public QPGS_MASTER_PV1_V As Double
    Public QPGS_MASTER_PV1_A As Double
    Public QPGS_MASTER_PV2_V As Double
    Public QPGS_MASTER_PV2_A As Double
    Public QPGS_SLAVE_PV1_V As Double
    Public QPGS_SLAVE_PV1_A As Double
    Public QPGS_SLAVE_PV2_V As Double
    Public QPGS_SLAVE_PV2_A As Double

    Public QPIGS_PAR_W_Min As Double 'Potenza minima
    Public QPIGS_PAR_V_Min As Double 'Volt minimo
    Public QPIGS_PAR_C_Min As Double 'Corrente spostamento minimo
    Public QPIGS_PAR_AC_Min As Double 'Corrente di Carica minima
    Public QPIGS_PAR_AS_Min As Double 'Corrente di Scaica minimo

    ''' <summary>
    ''' Every flag in this group is Boolean except PassatoPerChiedereSerialNumber, declared Integer
    ''' two lines below, so that one can hold more than two values; assigning True to it stores -1,
    ''' the numeric value VB gives True.
    ''' </summary>
    Public PassatoPerChiedereFirmwareMAIN As Boolean
    Public PassatoPerChiedereFirmwareSEC As Boolean
    Public PassatoPerChiedereSerialNumber As Integer
    Public PassatoPerChiedereParallelo As Boolean
    Public PassatoPerChiedereQtyRegolatori As Boolean
    Public PassatoPerChiedereQFLAG As Boolean
    Public PassatoPerChiedereQBEQI As Boolean

    Public ContoDeiQpiriAndatiMale As Integer
    Public QtyRegolatori As Integer
    Public FirmwareInLista As Integer
    Public ConteggioLettureFirmwareMain As Integer
    Public TipoCom As Integer
    Public NumeroCom As Integer
    Public NumeroComStringa As String
    Public GiroDiEseguiMemorizzato As Integer
    Public txtDatiInOut_SER As String
    Public txtDatiInOut_USB As String
    Public txtDatiInOut_USB_ConIlCRC As String
    Public txtDatiInOut_VARIABILE As String
    Public TxRx As String
    Public ComandoDaInviare As String
    Public ComandoDaInviareConCRC As String
    Public TalvezaQuery As String
    Public SbloccoPerLeggereBypass As Integer
    Public TipoDiCaricoPerViatorDisplay As String
    Public txtPV2_V_int As Integer ' Voltaggio da QPIRI che non mosterò mai sull'Inverter
    Public txtPV3_V_int As Integer ' Voltaggio da QPIRI che non mosterò mai sull'Inverter
    Public txtPV2_V_dec As String
    Public txtPV3_V_dec As String
    Public TempoReale As String
    Public StringaRispostaPerTool As String
    Public StringaRispostaPerParamFlag As String
    Public TestoQPIRIfinale As String

    '------------------------------------------------------------------------- QPIGS
    Public GestoreEnergiaRete As String
    Public QPIGS_2 As Double 'comanda alcuni tipi di relè
    Public QPIGS_3 As Double 'nullo
    Public QPIGS_4 As Double 'nullo
    Public QPIGS_5 As Double 'frequenza di carico
    ''' <summary>
    ''' QPIGS_7 is Integer while QPIGS_7_Min further down is Double. Converting a fractional Double
    ''' into it, by CInt or implicitly, rounds halves to the even number, so 26.5 becomes 26 and
    ''' 27.5 becomes 28.
    ''' </summary>
    Public QPIGS_7 As Integer 'Bulk
    Public QPIGS_8 As Integer 'Float
    Public QPIGS_9 As Integer 'corrente di ricarica della batteria ATTUALE (Q1-Q2 in inverter)
    Public QPIGS_9_Minuto As Integer 'corrente di ricarica della batteria ATTUALE (Q1-Q2 in inverter)
    Public QPIGS_10 As Double ' potenza in output (ma non è sempre precisa - meglio SAPERETOTWATT
    Public QPIGS_10_INT As Integer 'parte intera della potenza - possibilmente precisa
    Public QPIGS_10_DEC As Integer 'parte decimale della potenza - possibilmente precisa
    Public QPIGS_10_Stringa As String 'Potenza assorbita
    Public QPIGS_11 As Integer 'volt carica batterie
    Public QPIGS_12 As Integer 'corrente carica batterie

    Public QPIGS_13 As Integer 'percentuale caricata
    Public QPIGS_14 As Double ' voltaggio rete DC
    Public QPIGS_15 As Double 'Voltaggio rete AC
    Public QPIGS_15_INT As Integer 'parte intera voltaggio rete AC
    Public QPIGS_15_DEC As Integer 'parte decimale voltaggio rete AC
    ''' <summary>
    ''' Starts as String.Empty rather than Nothing, unlike QPIGS_10_Stringa above, so string members
    ''' such as .Length can be called on it before the first value is stored.
    ''' </summary>
    Public QPIGS_15_Stringa As String = String.Empty
    Public QPIGS_17 As Integer 'Riscaldatore
    Public QPIGS_18 As String 'Luciferno float
    Public QPIGS_18_LUC As Integer 'Luciferno float
    Public QPIGS_21 As Integer 'Parte intera corrente di carica batteria
    Public QPIGS_21_TOT As Integer
    Public QPIGS_22 As Integer 'Frequenza di rete

    '-----------------------------------------------------------------------------QPIGS2
    Public QPIGS2_2 As Integer 'parte intera voltaggio rete
    Public QPIGS2_9 As Integer 'Voltaggio AC_OUT
    Public QPIGS2_7 As Integer 'Voltaggio rete
    Public QPIGS2_5 As Integer 'Parte intera della Potenza assorbita
    Public QPIGS2_12 As Integer 'corrente di scarica della batteria
    Public QPIGS2_6_b24 As Integer 'L' Flag
    Public QPIGS2_6_b25 As Integer 'A' Flag

    '------------------------------------------------------------------------------R I
    Public QPIRI_10 As String 'corrente di ricarica della batteria
    ''' <summary>
    ''' QPIRI_10 above and QPIRI_24 below each have a Double twin with the _DOU suffix beside their
    ''' String value. The two copies are separate fields, so the number matches the text only where
    ''' both are assigned together.
    ''' </summary>
    Public QPIRI_10_DOU As Double
    Public QPIRI_11 As String 'corrente massima rete AC in ingresso
    Public QPIRI_12 As String 'tipo di voltaggio della batteria
    Public QPIRI_13 As String 'tipo di priorità di carica
    ''' <summary>
    ''' From QPIRI_14 to QPIRI_23 the fields are Integer; QPIRI_10 to QPIRI_13 above and QPIRI_24,
    ''' QPIRI_26 and QPIRI_27 below are String, so numeric checks on those need a conversion or the
    ''' _DOU twins.
    ''' </summary>
    Public QPIRI_14 As Integer 'tolleranza dell'AC in ingresso
    Public QPIRI_15 As Integer 'numero di installazione
    Public QPIRI_16 As Integer 'Otto dip-switch
    Public QPIRI_17 As Integer 'numero di inverter con FW1
    Public QPIRI_18 As Integer 'Potenza attuale
    Public QPIRI_19 As Integer 'Potenza massima
    Public QPIRI_21 As Integer ' Scarica minima PV
    Public QPIRI_23 As Integer ' scarica minima inverter consentita
    Public QPIRI_24 As String 'tensione di scarica
    Public QPIRI_24_DOU As Double
    Public QPIRI_26 As String 'Fotovoltaico in parallelo con rete elettrica
    Public QPIRI_27 As String 'Molto bulk


    '--------------------------------------------------------------------------- Q B E Q I
    Public QBEQI_1 As Integer 'equalize abilitato
    ''' <summary>
    ''' QBEQI_6 is the only Double in this group; the other QBEQI_ values are Integer, so a
    ''' fractional value converted into them is rounded to a whole number.
    ''' </summary>
    Public QBEQI_2 As Integer ' timer
    Public QBEQI_3 As Integer 'Max corrente di carica OK
    Public QBEQI_4 As Integer ' Accarezzo
    Public QBEQI_5 As Integer ' minuti equalize
    Public QBEQI_6 As Double ' tensione equalize
    Public QBEQI_7 As Integer 'ritardo equalize
    Public QBEQI_8 As Integer 'min carica equalize
    Public QBEQI_9 As Integer 'minuti in pilotaggio equalize
    Public QBEQI_10 As Integer 'ricarica periodica
    ''' <summary>
    ''' New ComboBox(10) {} creates 11 slots, indexes 0 to 10, all Nothing; no control is placed in
    ''' them here, unlike the Sonoff and Viator arrays further down, so each slot must be assigned
    ''' before it is used. txtQBEQI below has the same 11 empty slots, so one index is valid in
    ''' both.
    ''' </summary>
    Public cmbQBEQI() As ComboBox = New ComboBox(10) {}
    Public txtQBEQI() As TextBox = New TextBox(10) {}
    Public Var_QBEQI_Disponibili As Boolean
    Public TuttoQBEQI As String
    Public NakDaQBEQI As Integer
    Public ComandoScritturaQBEQI As String
    ''' <summary>
    ''' Declared Object and started with a boxed Integer 0, so operations on it are late-bound and
    ''' resolved at run time. Its runtime type becomes whatever was assigned last, and an operation
    ''' that does not fit that type fails only when it runs.
    ''' </summary>
    Public QBEQI_Lungo As Object = 0
    Public TipoDiEQ As String

    '--------------------------------------------------------------------------- P C P / P O P
    Public PCP_TipoAbilitazione(24) As Integer
    ''' <summary>
    ''' A bound of 24 gives 25 entries, indexes 0 to 24. PCP_TipoAbilitazione above and the five
    ''' state arrays from here down share that bound, so any index from 0 to 24 is valid in all six.
    ''' </summary>
    Public PCP_Stato(24) As Integer
    Public POP_Stato(24) As Integer
    Public POP_SLOT_1_Stato(24) As Integer
    Public POP_SLOT_2_Stato(24) As Integer
    Public POP_SLOT_3_Stato(24) As Integer
    Public POP_SLOT_1_Abilitato As Integer
    Public POP_SLOT_2_Abilitato As Integer
    Public POP_SLOT_3_Abilitato As Integer

    '---------------------------------------------------------------------------- B M V ----------------------------------------------
    Public BMVSerialepronta As Boolean
    Public BMVErroriSerialeNonPronta As Integer
    Public ProvenienzaBMV As String
    Public BMV_Log As String
    Public BMV_AbilitaLedFlashA As Boolean
    Public BMV_AbilitaLedFlashB As Boolean
    Public LettureBmvNelMinuto As Integer
    Public BMV_TxRx As String
    Public BMV_NumeroComStringa As String
    Public BMV_GraNum As Integer
    Public B1_V_Num As Double 'Voltaggio batteria
    Public B1_VM_Num As Double 'Voltaggio batteria Media di diversi valori
    Public B1_I_Num As Double 'Amperaggio batteria
    Public B1_CE_Num As Double 'Carica Entrante batteria
    Public B1_SOC_Num As Double 'Carica (percentuale) della batteria
    Public VmenoVM As Double 'Differenza tra il voltaggio attuale e la media VM percentualizzata
    Public DMV As Double 'Differenza Max tra voltaggio attuale e media VM
    Public B1_V_Num_PiccoMinuto As Double
    Public B1_DM_Num As Double 'Max differenza di Volt tra due prelevamenti successivi
    Public B1_P_Num As Integer
    Public B1_TTG_Num As Integer
    Public B1_TTG_TimeElapsed_d As String
    Public B1_TTG_TimeElapsed_h As String
    Public B1_BMV As String 'Modello del BMV
    Public B1_FW As String 'Firmware del BMV
    Public B1_AR As String 'Allarme solo a Int
    Public B1_Alarm As String 'Allarme di tipo ON o OFF
    Public B1_Relay As String 'Stato del RELE del BMV
    Public BMVCreaStringa_A As Boolean = False
    Public BMVCreaStringa_B As Boolean = False
    Public BMV_AR_TESTO As String
    Public B1_AR_Int As Integer
    Public OrarioAllarmeBMV As String
    '
    Public SONOFF_SOC_ON As Double
    Public SONOFF_SOC_OFF As Double
    Public B2_H1_Num As Double
    Public B2_H2_Num As Double
    Public B2_H3_Num As Double
    Public B2_H4 As String
    Public B2_H5 As String
    Public B2_H6_Num As Double
    Public B2_H7_Num As Double
    Public B2_H8_Num As Double
    ''' <summary>
    ''' B2_H9_Num is the one Integer among the B2 _Num fields, which are otherwise Double, and B2_H9
    ''' keeps a String form of it on the next line as a separate field.
    ''' </summary>
    Public B2_H9_Num As Integer
    Public B2_H9 As String
    Public B2_H10 As String
    Public B2_H11 As String
    Public B2_H12 As String
    Public B2_H17_Num As Double
    Public B2_H18_Num As Double
    Public B2_H9_TimeElapsed_d As String
    Public B2_H9_TimeElapsed_h As String
    Public B2_H9_TimeElapsed_m As String
    Public BMVPrimoArrivo As Boolean
    Public BMV_Incoming As String
    Public BMV_ReturnStr As String
    Public BMV_Partito As Boolean
    Public PassatoDaBMVPartito As Boolean
    Public BMV_Abilitato As Integer
    Public ColorePerShapeBMV As Color '

    '------------------------------------------------------- P Y L O N T E C H ------------------------------------------------------
    Public PYL_Incoming As String
    Public PYL_ReturnStr As String
    Public PYL_Partito As Boolean
    Public PassatoDaPYLPartito As Boolean
    Public PYL_Abilitato As Integer
    Public PYL_TxRx As String
    Public PYL_NumeroComStringa As String
    '
    Public PYLSerialepronta As Boolean
    Public PYLErroriSerialeNonPronta As Integer
    '
    Public Rx_HexData_PYL As String
    ' 
    Public PYL_SYSTEM As String
    Public PYL_SOC_STR As String 'Carica (percentuale) della batteria
    Public PYL_SOC_INT As Integer 'Carica (percentuale) della batteria
    Public PYL_PRESENT_NUM As Integer ' Numero di Batterie presenti
    Public PYL_SYSTEM_VOLT As Integer ' Voltaggio del Sistema di Batterie
    Public PYL_SYSTEM_CURR As Integer ' Correntr Totale Carica Batteria
    '
    Public PYL_AbilitaLedFlash As Boolean
    ' 
    Public PYL_AggiornaDatiConsentito As Integer
    ' 
    Public Tx_ArrayPYL_PWRSYS() As Byte
    ''' <summary>
    ''' Tx_ArrayPYL_PWRSYS above and these five byte arrays are declared without a size, so each is
    ''' Nothing until a whole array is assigned; passing one to SerialPort.Write before then throws
    ''' ArgumentNullException.
    ''' </summary>
    Public Tx_ArrayPYL_PWR() As Byte
    Public Tx_ArrayPYL_HANDSHAKING() As Byte
    Public Tx_ArrayPYL_LOGINDEBUG() As Byte
    Public Tx_ArrayPYL_INFO() As Byte
    Public Tx_ArrayPYL_TOTALCOUL() As Byte
    Public FirstSYSTEM As Integer
    Public FirstSOC As Integer
    Public FirstPRESENTNUM As Integer
    Public FirstSYSTEMVOLT As Integer
    Public FirstSYSTEMCURR As Integer
    ''' <summary>
    ''' Eight numbered sets, 01 to 08, with pos and val fields for SOC, AMP and VOLT, a pos field
    ''' for STATUS, and str fields for STATUS, VOLT and AMP. Number n matches PYL_Batt index n,
    ''' which holds gpb_batt0n, so PYL_Batt index 0 has no set here. Only SOC01 and SOC02 keep an
    ''' _old copy.
    ''' </summary>
    Public SOC01pos As Integer
    Public SOC02pos As Integer
    Public SOC03pos As Integer
    Public SOC04pos As Integer
    Public SOC05pos As Integer
    Public SOC06pos As Integer
    Public SOC07pos As Integer
    Public SOC08pos As Integer
    '
    Public SOC01val As Integer
    Public SOC02val As Integer
    Public SOC03val As Integer
    Public SOC04val As Integer
    Public SOC05val As Integer
    Public SOC06val As Integer
    Public SOC07val As Integer
    Public SOC08val As Integer
    '
    Public SOC01val_old As Integer
    Public SOC02val_old As Integer
    '
    Public AMP01pos As Integer
    Public AMP02pos As Integer
    Public AMP03pos As Integer
    Public AMP04pos As Integer
    Public AMP05pos As Integer
    Public AMP06pos As Integer
    Public AMP07pos As Integer
    Public AMP08pos As Integer
    '
    Public AMP01val As Integer
    Public AMP02val As Integer
    Public AMP03val As Integer
    Public AMP04val As Integer
    Public AMP05val As Integer
    Public AMP06val As Integer
    Public AMP07val As Integer
    Public AMP08val As Integer
    '
    Public VOLT01pos As Integer
    Public VOLT02pos As Integer
    Public VOLT03pos As Integer
    Public VOLT04pos As Integer
    Public VOLT05pos As Integer
    Public VOLT06pos As Integer
    Public VOLT07pos As Integer
    Public VOLT08pos As Integer
    '
    Public VOLT01val As Integer
    Public VOLT02val As Integer
    Public VOLT03val As Integer
    Public VOLT04val As Integer
    Public VOLT05val As Integer
    Public VOLT06val As Integer
    Public VOLT07val As Integer
    Public VOLT08val As Integer
    '
    Public STATUS01pos As Integer
    Public STATUS02pos As Integer
    Public STATUS03pos As Integer
    Public STATUS04pos As Integer
    Public STATUS05pos As Integer
    Public STATUS06pos As Integer
    Public STATUS07pos As Integer
    Public STATUS08pos As Integer
    '
    Public STATUS01str As String
    Public STATUS02str As String
    Public STATUS03str As String
    Public STATUS04str As String
    Public STATUS05str As String
    Public STATUS06str As String
    Public STATUS07str As String
    Public STATUS08str As String
    '
    Public VOLT01str As String
    Public VOLT02str As String
    Public VOLT03str As String
    Public VOLT04str As String
    Public VOLT05str As String
    Public VOLT06str As String
    Public VOLT07str As String
    Public VOLT08str As String
    '
    Public AMP01str As String
    Public AMP02str As String
    Public AMP03str As String
    Public AMP04str As String
    Public AMP05str As String
    Public AMP06str As String
    Public AMP07str As String
    Public AMP08str As String
    Public PylError As String
    Public GiroOldSoc1 As Integer


    '---------------------------------------------------------------------------
    Public LinguaDelPc As String = System.Globalization.CultureInfo.CurrentCulture.ThreeLetterISOLanguageName
    '


    Public Provenienza As String
    Public ProvenienzaRoutine As String
    Public PCPgiaInviato As Integer
    '
    Public P_PCPgiaInviato As Integer
    Public CRC_01 As String
    Public CRC_02 As String 'Questa è il CRC che deve essere in Stringa Esadecimale
    Public ValoreOraPOP As Integer
    ' in Hexadecimale

    Public PassatoPerAllarmeNoEnel As Boolean
    Public TimerSuonoNoEnel_ABILITATO As Boolean
    Public PassatoPerAllarmeOVERLOAD As Boolean
    Public TimerSuonoOverload_ABILITATO As Boolean
    Public TimerAllarme_ABILITATO As Boolean
    Public NumeroAllarmeInCorso As Integer
    Public OrarioRestartRilascioMemoria As String
    Public RRM_Abilitato As Integer
    Public OraRRM As Integer
    Public MinRRM As Integer
    Public CurProcMem As Integer 'Valore dell'Uso della Memorìa
    '
    Public NumeroLinguaggio As Integer
    Public LinguaPerCloud As String
    Public LinguaPerBackUp As String
    Public LinguaGiaCaricata As Integer = 0
    '
    Public EticMain(110) As String
    ''' <summary>
    ''' Each Etic array is sized by its upper bound, so EticMain above holds 111 strings at 0 to 110
    ''' and EticSetup 81 at 0 to 80. Every slot starts Nothing, so if fewer entries are loaded than
    ''' the bound allows, the remaining slots stay Nothing and throw on any string member call.
    ''' </summary>
    Public EticSetup(80) As String
    Public EticParam(40) As String
    Public EticNotifiche(20) As String
    Public EticExit(5) As String
    Public EticGiorno(5) As String
    Public EticHelp(5) As String
    Public EticLog(20) As String
    Public EticAllarme(60) As String
    Public EticOrologio(30) As String
    Public EticOrologioSlot(30) As String
    Public EticProcon(15) As String
    Public EticProconTot(40) As String
    Public EticTool(10) As String
    Public EticStat(51) As String
    Public EticMsgBox(10) As String
    Public EticWeb(10) As String
    Public EticIOT(75) As String
    Public EticUSB(5) As String
    Public EticMess(5) As String
    Public EticBackup(14) As String
    Public EticInfo(10) As String
    Public EticGraDin(10) As String
    Public EticImpianto(10) As String
    Public EticEQ(30) As String
    Public EticBMV(75) As String
    Public EticSottoscrizione(25) As String
    Public EticBannerRD(10) As String
    Public EticEGO(10) As String
    Public EticParallel(10) As String
    Public EticLitio(10) As String

    ''' <summary>
    ''' Port is String, while the other port fields such as PortaWeb, PortaViator, EGO_Porta and
    ''' SONOFF_Porta are Integer, so it needs converting wherever a number is required; SSL is an
    ''' Integer rather than a Boolean.
    ''' </summary>
    Public UserName As String
    Public Server As String
    Public Pwd As String
    Public Port As String
    Public Destinatario As String
    Public SSL As Integer
    Public ValoreDefaultDifferente As Integer
    '
    Public VisualizzaArrivoStringa As Integer
    ''' <summary>
    ''' Saved form positions are Integer pairs, one Top and one Left per form, all 0 until set;
    ''' FormMemo and MemorizzaPosizioneForm further down are Integers too, not Booleans.
    ''' </summary>
    Public FormMemo As Integer
    Public FormTop As Integer
    Public FormLeft As Integer
    Public FormTopProCon As Integer
    Public FormLeftProCon As Integer
    Public FormTopGraDin As Integer
    Public FormLeftGraDin As Integer
    Public FormTopBMV As Integer
    Public FormLeftBMV As Integer
    Public FormTopLitio As Integer
    Public FormLeftLitio As Integer
    Public FormTopPYLONTECH As Integer
    Public FormLeftPYLONTECH As Integer
    '
    Public SQ_CON_CONF As Finisar.SQLite.SQLiteConnection  'Connessione al file SQLite
    ''' <summary>
    ''' Each database gets one connection, one command and one data reader field of the Finisar
    ''' SQLite types, and the DATI and LOG groups below repeat that shape. All start Nothing.
    ''' Because each group is a single shared set, two callers using the same group at once work on
    ''' the same objects, and assigning a new reader to a field drops the reference to the one it
    ''' held.
    ''' </summary>
    Public SQ_CMD_CONF As Finisar.SQLite.SQLiteCommand 'Comando SQL da mandare 
    Public SQ_READ_CONF As Finisar.SQLite.SQLiteDataReader 'DataReader del 
    '
    Public SQ_CON_DATI As Finisar.SQLite.SQLiteConnection  'Connessione al file SQLite
    Public SQ_CMD_DATI As Finisar.SQLite.SQLiteCommand 'Comando SQL da mandare 
    Public SQ_READ_DATI As Finisar.SQLite.SQLiteDataReader 'DataReader del 
    '
    Public SQ_CON_LOG As Finisar.SQLite.SQLiteConnection  'Connessione al file SQLite
    Public SQ_CMD_LOG As Finisar.SQLite.SQLiteCommand 'Comando SQL da mandare 
    Public SQ_READ_LOG As Finisar.SQLite.SQLiteDataReader 'DataReader del 
    '
    Public GiroDiEsegui As Integer = -1
    Public GiroDiEseguiPerSogliaC As Integer = 9
    Public PassatoPerPrimoAvvio As Integer = 0
    Public MinutoPerInviareSysInfo As Integer = 10
    '
    Public Const VerdeScurissimo As Integer = &H339900
    ''' <summary>
    ''' VerdeScurissimo above and ArancioChiaro are Integer constants, not Color values like the
    ''' fields further down. An Integer does not convert to Color on its own, so using one as a
    ''' control color needs an explicit conversion.
    ''' </summary>
    Public Const ArancioChiaro As Integer = &HC0E0FF
    '
    Public GraficoDinamicoPartito As Boolean = False
    Public PassatoDaGraficoDinamicoPartito As Boolean = False
    ''' <summary>
    ''' Building this array reads frmMain, which creates its default instance if none exists yet,
    ''' running its constructor but not its Load event. The array keeps that instance's controls and
    ''' does not follow a later new default instance. BarTalvezaConsumo(7) is pctBarCons07, so a
    ''' loop from 1 to 10 reaches each bar once, while one from 0 visits bar 01 twice.
    ''' </summary>
    Public BarTalvezaConsumo() As PictureBox = New PictureBox() {frmMain.pctBarCons01, frmMain.pctBarCons01, frmMain.pctBarCons02, frmMain.pctBarCons03, frmMain.pctBarCons04, frmMain.pctBarCons05, frmMain.pctBarCons06, frmMain.pctBarCons07, frmMain.pctBarCons08, frmMain.pctBarCons09, frmMain.pctBarCons10}
    ''' <summary>
    ''' Same layout as BarTalvezaConsumo: element 0 repeats pctBarProd01 and elements 1 to 10 are
    ''' bars 01 to 10.
    ''' </summary>
    Public BarTalvezaProduzione() As PictureBox = New PictureBox() {frmMain.pctBarProd01, frmMain.pctBarProd01, frmMain.pctBarProd02, frmMain.pctBarProd03, frmMain.pctBarProd04, frmMain.pctBarProd05, frmMain.pctBarProd06, frmMain.pctBarProd07, frmMain.pctBarProd08, frmMain.pctBarProd09, frmMain.pctBarProd10}
    '                                                   QUI BISOGNA METTERE SEMPRE UN PictureBox IN PIU' !!!!!!!!!!!!
    Public NomeProgramma As String '
    Public NumeroVersione As String
    Public VersioneCompleta As String
    Public GiroFinito As Integer '
    Public ConteggioLettureQPIRI As Integer
    Public lblQPIGS_7_bis_COLORE As System.Drawing.Color
    Public pctOverload_VISIBILE As Boolean
    Public CodaDiInvio As Integer
    ''' <summary>
    ''' Kept as four-character text, not numbers, so leading zeros survive: parsed as an Integer,
    ''' "0665" would become 665 and print back with only three digits.
    ''' </summary>
    Public txtVendorID As String = "0665"
    Public txtProductID As String = "5161"
    Public PartenzaIOTdaMain_Abilitata As Integer = 0
    Public ErroriSerialeNonPronta As Integer = 0
    Public QtySeriali As Integer = 0
    Public Rete_LOCALE_Disponibile As Boolean = False
    Public Rete_INTERNET_Disponibile As Boolean = False
    Public ReteLocaleMancata As Boolean = False
    Public ReteInternetMancata As Boolean = False
    Public FrameworkInstallato As String = ""
    Public NTPflaggato As String = ""
    Public FirmwareMAIN As String = "00000"
    Public FirmwareSEC As String = "00000"
    Public ContatorePrimaDiRestartForzato As Integer = 0
    Public MemUsata As String = ""
    '
    Public FolderDb As String = Application.StartupPath & "\db_files\"
    ''' <summary>
    ''' FolderDb above is built from Application.StartupPath, the folder of the running executable,
    ''' so the databases live in a db_files subfolder beside the program whatever the current
    ''' working directory is.
    ''' </summary>
    Public FileDbMivobex_CONF As String = "mivobex_conf.db"
    ''' <summary>
    ''' FolderDb ends with a backslash, so file names are joined to it with no separator, e.g.
    ''' StartupPath &amp; "\db_files\mivobex_conf.db". Module initializers run top to bottom, and a
    ''' field not yet reached is still Nothing, so FolderDb and the file names must stay above every
    ''' path built from them.
    ''' </summary>
    Public FileDbMivobex_CONF_ConPath As String = FolderDb & FileDbMivobex_CONF
    '
    Public File_DB_CONF As String = File_DB_CONF & "Data Source=" & FileDbMivobex_CONF_ConPath & ";Version=3;"
    ''' <summary>
    ''' File_DB_CONF above reads itself in its own initializer while it is still Nothing, and &amp;
    ''' treats Nothing as empty text, so it comes out as just "Data Source=" &amp;
    ''' FileDbMivobex_CONF_ConPath &amp; ";Version=3;". File_DB_DATI and File_DB_LOG below are built
    ''' the same way from their _conPath fields, giving one SQLite connection string per database
    ''' file.
    ''' </summary>
    Public FileDbMivobex_DATI As String = "mivobex_data.db"
    Public FileDbMivobex_DATI_conPath As String = FolderDb & FileDbMivobex_DATI
    '
    Public File_DB_DATI As String = File_DB_DATI & "Data Source=" & FileDbMivobex_DATI_conPath & ";Version=3;"
    Public FileDbMivobex_LOG As String = "mivobex_log.db"
    Public FileDbMivobex_LOG_conPath As String = FolderDb & FileDbMivobex_LOG
    '
    Public File_DB_LOG As String = File_DB_LOG & "Data Source=" & FileDbMivobex_LOG_conPath & ";Version=3;"
    '#########################################################CONSTANTE COLORI SEsem
    Public BluScuro As Color = Color.Navy
    ''' <summary>
    ''' Unlike the two Integer constants above, these Color values are ordinary Public fields, not
    ''' constants, so an assignment anywhere changes the color for every later reader.
    ''' </summary>
    Public Blu As Color = Color.DodgerBlue
    Public VerdeChiaro As Color = Color.LightGreen
    Public Verde As Color = Color.Green
    Public VerdeScuro As Color = Color.DarkGreen

    Public Rosso As Color = Color.Red
    ''' <summary>
    ''' Some names do not match their values: ViolettoLavanda holds LightBlue, and Viola, ViolaScuro
    ''' and ViolaMedio hold CadetBlue, SteelBlue and LightSteelBlue, so pick these fields by their
    ''' values.
    ''' </summary>
    Public ViolettoLavanda As Color = Color.LightBlue
    Public Viola As Color = Color.CadetBlue
    Public ViolaScuro As Color = Color.SteelBlue
    Public ViolaMedio As Color = Color.LightSteelBlue
    Public ViolaScritte As Color = Color.FromArgb(128, 128, 255)
    Public Giallo As Color = Color.Yellow
    Public Ciano As Color = Color.Cyan
    Public Nero As Color = Color.Black
    Public Bianco As Color = Color.White
    Public Magenta As Color = Color.Magenta
    Public MagentaChiaro As Color = Color.LightPink
    Public Arancio As Color = Color.Orange
    Public GrigioChiaro As Color = Color.LightGray
    Public GrigioScuro As Color = Color.Gray
    Public Oro As Color = Color.SandyBrown
    '
    Public MarroneLogo As Color = Color.FromArgb(66, 63, 63)
    ''' <summary>
    ''' Color.FromArgb with three arguments takes red, green and blue and sets alpha to 255, so
    ''' MarroneLogo above and these custom colors are fully opaque.
    ''' </summary>
    Public MarroneChiaro As Color = Color.FromArgb(228, 163, 7)
    Public MarroneMedio As Color = Color.FromArgb(173, 124, 6)
    '
    Public LitioVerde_1 As Color = Color.FromArgb(202, 245, 160)
    ''' <summary>
    ''' Each Litio pair puts the paler tone in _1 and the stronger one in _2, e.g. LitioRosso_1 at
    ''' 255,192,192 against LitioRosso_2 at 251,65,65; LitioViola_1 has no _2 partner.
    ''' </summary>
    Public LitioVerde_2 As Color = Color.FromArgb(121, 200, 43)
    Public LitioGiallo_1 As Color = Color.FromArgb(248, 237, 143)
    Public LitioGiallo_2 As Color = Color.FromArgb(252, 228, 27)
    Public LitioRosso_1 As Color = Color.FromArgb(255, 192, 192)
    Public LitioRosso_2 As Color = Color.FromArgb(251, 65, 65)
    Public LitioViola_1 As Color = Color.DarkViolet
    '
    '#########################################################
    '
    Public AdessoPerDbase As String = Format(Date.Now.ToString("yyyy-MM-dd HH:mm:ss", New System.Globalization.CultureInfo("en-US")), "")
    ''' <summary>
    ''' AdessoPerDbase above is computed once, when the module initializes, and keeps that moment
    ''' until something reassigns it. The en-US culture fixes the Gregorian calendar and the
    ''' separators whatever the PC's regional settings are, and the yyyy-MM-dd HH:mm:ss layout sorts
    ''' as text in time order.
    ''' </summary>
    Public DataPrimoRecordDisponibile As String = ""
    Public DataPrimoRecordDisponibilePerLabelProcom As String = ""
    Public DataInizioDbSceltaDaUtente As String = ""
    Public DataInizioDbSceltaDaUtentePerLabelProcom As String = ""
    Public DataPrimoRecordDisponibilePerLabelProcomTot As String = ""
    Public DataPrimoRecordDisponibilePerDBase As String = ""
    ''' <summary>
    ''' format1 and format2 spell out month names, and format1 the weekday too, in whatever culture
    ''' is used when a date is formatted with them, so an Italian culture gives Italian names.
    ''' </summary>
    Public format1 As String = "dddd d MMMM yyyy"
    Public format2 As String = "d MMMM yyyy"
    ''' <summary>
    ''' In a DateTime custom format 0 is not a specifier, so format3 copies 00:00:00 literally after
    ''' the date, with : as the culture's time separator; any time on a day, 14:35 for instance,
    ''' comes out as that day at 00:00:00. format4 keeps only the date part.
    ''' </summary>
    Public format3 As String = "yyyy-MM-dd 00:00:00"
    Public format4 As String = "yyyy-MM-dd"
    Public SerialNumberPRE As String = String.Empty
    Public SerialNumber As String = String.Empty
    Public SerialNumberParallelo_1 As String = String.Empty
    Public AlternaCodaParallelo As Integer = 0
    Public InverterMode As String = String.Empty
    Public BusAlert As Integer = 0
    '
    Public PiccoVoltMinuto_Reg_1 As Double = 0
    Public PiccoVoltGiorno_Reg_1 As Double = 0
    Public RecordPicchiDiOggiEsistente As Integer = 0
    '
    Public PiccoWattMinuto_Reg_1 As Double = 0
    Public PiccoWattGiorno_Reg_1 As Double = 0
    '
    Public PiccoWattGiorno_Reg_2 As Double = 0
    Public PiccoWattGiorno_Reg_3 As Double = 0
    '
    Public PiccoVoltGiorno_Reg_2 As Double = 0
    Public PiccoVoltGiorno_Reg_3 As Double = 0
    Public PiccoWattGiorno_Parallelo As Double = 0
    Public PiccoVoltGiorno_Parallelo As Double = 0
    '
    Public TDI_Ibrido As Integer = 0 'Ibrido (PV + rete) SUNSYNK
    Public TDI_Equalizzazione As Integer = 0
    ' 
    Public QPIGS_b86 As Integer = 0
    Public QPIGS_b105 As Integer = 0
    ' ###########################################################################################################################################################
    '############################################################# E Q U A L I Z Z A Z I O N E ##################################################
    Public EqCefaluPartita As Integer = 0
    Public EqCefaluTerminata As Integer = 0
    Public EqPassatoPerResetMezzanotte As Integer = 0
    Public EqGestione As Integer = 0

    '###########################################################################################################
    '############################################################### G R A P H #############################################
    Public GraphTipo As String
    Public GraphPeriodo As String
    Public GraphGiorno As String
    Public GraphDataRicercaINI As String
    Public GraphDataRicercaFINE As String
    Public WebPartito As Boolean
    '

    Public m_Y_Consumo As Integer
    Public m_Y_Produzione As Integer
    Public m_Y_Batteria As Integer
    Public m_Y_Temperatura As Integer
    Public m_Y_CorCar As Integer
    Public m_Y_CorScar As Integer
    Public m_Y_TreReg As Integer
    Public MinutiGraficoDinamico As Integer
    Public FondoScalaGraDin_kW As Integer
    Public FileGraph As String = "index.html"
    Public FolderGraph As String = Application.StartupPath & "\graph"
    ''' <summary>
    ''' FolderGraph has no trailing backslash, unlike FolderDb, so this path adds one itself:
    ''' StartupPath &amp; "\graph" &amp; "\" &amp; "index.html". FileGraphConPath is fixed at start
    ''' from the value FileGraph has then, so reassigning FileGraph later does not change it.
    ''' </summary>
    Public FileGraphConPath As String = FolderGraph & "\" & FileGraph
    ''' <summary>
    ''' Held as text in the yyyy-MM-dd layout of format4, so it compares and sorts correctly as a
    ''' string against other dates written the same way.
    ''' </summary>
    Public DataMinimaPerPicker As String = "2017-09-01"
    Public PassatoDaCheckInverterCOM As Boolean
    Public PassatoDaCheckInverterUSB As Boolean
    Public InverterPresente As Boolean
    Public success As Boolean 'Utile per Gestire errori su Invio Cloud
    Public Errore_8_Bytes As Integer
    Public NumeroDelleLettureQPIGS As Integer
    Public NumeroDelleLettureQPIGS2 As Integer
    Public NumeroDelleLettureConsumoBATT As Integer
    Public NumeroDelleLettureConsumoSOLE As Integer
    Public NumeroDelleLettureConsumoENEL As Integer
    Public NumeroDelleLettureConsumoWdE As Integer
    Public NumeroDelleLetturePAR As Integer
    'Variabili che arrivano da Qpigs 15 Secondi
    Public QPIGS_7_Min As Double ' Valore di Voltaggio Batteria più alto letto nel minuto
    ''' <summary>
    ''' Each _PerViatorDisplay field is a separate Double beside the _Min value it is named after,
    ''' so writing one never updates its partner.
    ''' </summary>
    Public QPIGS_7_Min_PerViatorDisplay As Double
    Public QPIGS_8_Min As Double  ' Valore di Voltaggio Batteria più alto letto nel minuto
    Public QPIGS_8_Min_PerViatorDisplay As Double
    Public QPIGS_10_Min As Double
    Public QPIGS_11_Min As Double ' Valore di Amperaggio di Carica della Batteria + alto letto nel minuto
    Public QPIGS_11_Min_PerViatorDisplay As Double
    Public QPIGS_12_Min As Double ' -
    Public QPIGS_13_Min As Double ' -
    Public QPIGS_14_Min As Double ' -
    Public QPIGS_14_TreRegolatori_Min As Double 'Somma dei Voltaggi che arrivano alla RI
    Public QPIGS_15_Min As Double  ' -
    Public QPIGS_17_Min As Double 'Valore di Temperatura più alto letto nel minuto
    Public QPIGS_17_Min_PerViatorDisplay As Double
    Public QPIGS_21_Min As Double  ' -
    'Variabili che arrivano da Qpigs2 ogni Minuto
    Public QPIGS2_5_Min As Double
    Public QPIGS2_12_Min As Double ' -
    '----------------------------------------------------------------------------- VISIBIITA' SULLO SCHERMO --------------------------------------------------
    Public TraliccioNero_VISIBILE As Boolean
    ''' <summary>
    ''' Every visibility flag in this block starts False, explicitly or by default, and the two
    ''' Color fields start as Color.Empty, which Windows Forms treats as the parent's color when
    ''' assigned to ForeColor, not as black.
    ''' </summary>
    Public TraliccioRosso_VISIBILE As Boolean
    Public lblQPIGS_11_bis_VISIBILE As Boolean
    Public lblQPIGS_12_RELE_VISIBILE As Boolean = False
    Public lblQPIGS_17_bis_VISIBILE As Boolean
    Public pctPann_Tri_VISIBILE As Boolean
    Public pctPann_Par_VISIBILE As Boolean = False
    Public pctPann_S1_VISIBILE As Boolean = False
    Public pctPann_S2_VISIBILE As Boolean = False
    Public lblS1_W_VISIBILE As Boolean = False
    Public lblS1_V_VISIBILE As Boolean = False
    Public lblS2_W_VISIBILE As Boolean = False
    Public lblS2_V_VISIBILE As Boolean = False
    Public lblPV_WTOT_VISIBILE As Boolean
    Public lblQPIGS_15_VISIBILE As Boolean
    Public lblQPIGS_21_VISIBILE As Boolean
    Public txtDatiInOut_FORECOLOR As Color
    Public lblSurplus_bis_FORECOLOR As System.Drawing.Color
    Public lblSurplus_bis_VISIBILE As Boolean
    Public lblErroriNAK_VISIBILE As Boolean
    Public lblErroriStringa0_VISIBILE As Boolean
    Public lblErroriStringaErrata_VISIBILE As Boolean
    Public gpbMeteo_VISIBILE As Boolean
    Public rcsFlashComando_VISIBILE As Boolean
    Public lblMinSecAllaFineSogliaC_VISIBILE As Boolean
    Public pctFloat1_VISIBILE As Boolean
    Public pctPicchi_VISIBILE As Boolean
    '
    Public PiccoGiorno As String
    Public OrarioPiccoVoltGiorno_Reg_1 As String
    Public lblPiccoVoltGiorno_Reg_1_VISIBILE As Boolean
    Public OrarioPiccoWattGiorno_Reg_1 As String
    Public lblPiccoWattGiorno_Reg_1_VISIBILE As Boolean
    '  
    Public OrarioPiccoWattGiorno_Reg_2 As String
    Public OrarioPiccoWattGiorno_Reg_3 As String
    '
    Public OrarioPiccoVoltGiorno_Reg_2 As String
    Public OrarioPiccoVoltGiorno_Reg_3 As String
    '
    Public OrarioPiccoWattGiorno_Parallelo As String
    Public OrarioPiccoVoltGiorno_Parallelo As String
    '
    Public EqUltimaFatta As Date
    ''' <summary>
    ''' EqUltimaFatta above starts at Date.MinValue, so any elapsed time measured from it before an
    ''' assignment comes out at over two thousand years.
    ''' </summary>
    Public ErroriMancataConnessione As Integer
    '
    Public TipoDiFase As String
    Public CaricaDaRete As Boolean
    Public UserTribu As Integer
    Public PassatoPerCocomero3 As Boolean
    '
    Public QCONS_0_Min As Double
    Public QCONS_0_Gio As Double
    Public QCONS_1_Min As Double
    Public QCONS_1_Gio As Double
    Public QCONS_2_Min As Double
    Public QCONS_2_Gio As Double
    Public QCONS_3_Min As Double
    Public QCONS_3_Gio As Double
    Public QCONS_TotGio As Double
    Public QCONS_Generale As Double
    Public QCONS_GeneralePerLabel As Double
    Public QCONS_GeneraleDellaQuery As Double
    Public QCONS_0_PerLabel As Double
    Public QCONS_1_PerLabel As Double
    Public QCONS_2_PerLabel As Double
    Public QCONS_3_PerLabel As Double
    Public QPROD_Generale_PerLabel As Double
    Public QPROD_GeneraleDellaQuery As Double
    Public QPROD_1_PerLabel As Double
    Public QPROD_2_PerLabel As Double
    Public QPROD_3_PerLabel As Double
    Public QPROD_Par_PerLabel As Double
    Public ConsumoDuranteLaNotte As Integer
    Public QPROD_Min As Double
    Public QPROD_Min_PerViatorDisplay As Double
    Public QPROD_TotGio As Double
    Public QPROD_Generale As Double
    Public Barili_Tot As Double
    Public CO2_Tot As Double
    Public Alberi_Tot As Double
    '
    Public IndiceFineTuning As Integer
    Public FineTuning As Double
    Public Autorun As Integer
    Public WebNome As String
    Public PortaWeb As Integer
    Public IndiceColoreWeb As Integer
    Public ColoreWeb As Double
    '
    Public SecondiPassati As Integer = 0
    Public MinutiPassati As Integer = 0
    Public QCONS_Notte As Double = 0 'Consumo Durante la Notte Trascorsa (deve essere immagazzinato a Mezzanotte)
    Public QAMP_Notte As Double = 0 'QAMP  della Notte Trascorsa (deve essere immagazzinato a Mezzanotte)
    ''' <summary>
    ''' Per the trailing note, 0.00065 is tonnes per kWh, so 1000 kWh stands for 0.65 tonnes. CO2,
    ''' Barili and Alberi are plain fields, not constants, so they can be changed at run time.
    ''' </summary>
    Public CO2 As Double = 0.00065 'Tonn. CO2 Consumata da 1 kWh. Valore del 2002 è di 0,000518, del 2005 è di 0,00055. Del 2014 è di 0,00065
    Public Barili As Double = 1650 'Numero di KWh nei Barili di Greggio
    Public Alberi As Double = 0.000004334 'Albero in kWh da sottrarre ai kWh.
    Public DivisoreConsumo As Decimal = 1
    Public Virgola As String = ""
    Public PausaEsecuzione_New_Esegui As Integer = 1000
    Public VGraf(650) As Double
    ''' <summary>
    ''' SerCat, SerOwn, SerVtr and SerCld share bound 400, 401 entries each, so one index from 0 to
    ''' 400 is valid in all four; VGraf above holds 651 Doubles at 0 to 650.
    ''' </summary>
    Public SerCat(400) As String
    Public SerOwn(400) As String
    Public SerVtr(400) As String
    Public SerCld(400) As String
    Public ViatorDisplayUtenteAbilitato As String = ""

    Public InverterOwner As String = "unknown user"
    Public InverterCloud As String = ""

    Public TempoDentroEnelPerSogliaC As Integer = 600
    Public TempoDentroEnelPerSogliaC_ALTRI_INVERTER As Integer = 120

    '###########################################################################################################
    '############################################################### V I A T O R #############################################
    Public Const SONOFFConsentiti As Integer = 4
    ''' <summary>
    ''' SONOFFConsentiti above is 4 and VIATORConsentiti is 3, the same numbers written as literal
    ''' upper bounds on the Sonoff and Viator arrays, giving slots 1 to 4 and 1 to 3 plus an index
    ''' 0. The bounds do not refer to these constants, so changing a constant resizes nothing.
    ''' </summary>
    Public Const VIATORConsentiti As Integer = 3

    ''' <summary>
    ''' The four Viator color arrays have bound 3, in step with VIATORConsentiti, so slots 1 to 3
    ''' hold a color per Viator beside an index 0 slot; each entry starts as Color.Empty.
    ''' </summary>
    Public Colore_InRete_Viator_Border(3) As Color
    Public Colore_InRete_Viator_Fill(3) As Color
    Public Colore_Abilitato_Viator_Border(3) As Color
    Public Colore_Abilitato_Viator_Fill(3) As Color
    Public AlmenoUnViatorAbilitato As Boolean = False
    Public ViatorInRete(3) As Boolean
    Public AlmenoUnViatorInRete As Boolean = False
    ' 
    Public ViatorDisplayFloatLed As Integer = 1 'Verde se Enel in Float altrimenti Grigio
    Public ViatorDisplay2Sec As Integer = 0
    Public ViatorDisplayLed220 As Integer = 1
    '
    Public pctLedViatorGrigio_VISIBILE As Boolean = True
    ''' <summary>
    ''' Of the five LED flags only the grey one above starts True; red, yellow, green and white
    ''' start False.
    ''' </summary>
    Public pctLedViatorRosso_VISIBILE As Boolean = False
    Public pctLedViatorGiallo_VISIBILE As Boolean = False
    Public pctLedViatorVerde_VISIBILE As Boolean = False
    Public pctLedViatorBianco_VISIBILE As Boolean = False
    '
    Public txtViatorLedRosso As String = "L"
    Public txtViatorLedVerde As String = "B"
    Public txtViatorLedGiallo As String = "Z"
    Public txtViatorLedBianco As String = "O"

    '
    Public ConteggioVolteViatorNonConnesso(3) As Integer
    ''' <summary>
    ''' MaxVolteViatorNonInLinea is one limit of 4 shared by all Viators, while
    ''' ConteggioVolteViatorNonConnesso above keeps a separate count at each index 0 to 3.
    ''' </summary>
    Public MaxVolteViatorNonInLinea As Integer = 4
    Public SogliaConteggioVolteCrepuscolare As Integer = 1
    '
    Public IndViat(3) As String
    Public PorViat(3) As Integer
    Public IndirizzoViator As String
    Public PortaViator As Integer
    Public IndirizzoSonoff As String
    Public PortaSonoff As Integer

    '#########################################################
    Public BackUpAbilitato As Integer = 0
    Public BackUpPath As String = ""
    '
    Public AttesaPerNuovoQPIRI As Integer = 2
    ''' <summary>
    ''' Bound 116 gives 117 slots, indexes 0 to 116, all Nothing; no control is placed in them here,
    ''' so cmbQPIRI and txtQPIRI below must be filled before any slot is read.
    ''' </summary>
    Public cmbQPIRI(116) As ComboBox
    Public txtQPIRI(116) As TextBox
    Public ComandoPrecedente As String
    Public AggiornaComando As Integer
    Public RunConThread As Integer
    Public LampadinaColore As Color
    Public CheckSuonoEnel As Integer
    Public CheckSuonoOverload As Integer ' 0 = non suona 1 = Alcune suonano 2 = Tutte suonano 
    Public NomeRegolatore_1 As String
    Public NomeRegolatore_2 As String
    Public NomeRegolatore_3 As String
    Public PassatoDaQpigs As Integer
    Public PassatoDaQmod As Integer
    Public PassatoDaBannerMancanzaRete As Integer
    Public DataInizioPerBannerMancanzaRete As Date
    Public TempoRiabilitaIOT As Integer
    Public CoUsPerThread As String
    Public LampeggioErrori As Integer
    Public MemorizzaPosizioneForm As Integer
    Public VerboseAbilitato As Integer
    Public IndiceSogliaC_Ampere As Integer
    Public IndiceSogliaC_Isteresi As Integer
    Public SogliaC_Ampere As Integer
    Public SogliaC_Isteresi As Integer
    Public SogliaC_Abilitata As Integer
    Public WebAutorun As Integer
    Public LampeggioTraliccio As Integer
    Public SceltaDataGeneraleDbInizioFile As Integer
    '
    Public RecCount As Long
    Public AvviaConWindows As Integer
    Public Surplus As Integer
    Public QPIGS_SurplusPositivo As Integer
    Public SogliaC_BatteriaRossa As Integer
    Public SogliaC_BatteriaGialla As Integer
    Public PassatoDaSogliaC_PerAllarme As Integer
    Public TempoDiIngressoInSogliaC As Date
    Public QuanteVolteInSogliaC As Integer
    Public lblQuanteVolteInSogliaC_VISIBILE As Boolean
    Public TimerGialloPrimaDiSogliaC_ABILITATO As Boolean
    Public TempoDelTimerGialloSogliaC As Integer
    Public MinSecAllaFineSogliaC As String
    Public PCP_SogliaMin As Integer
    Public PCP_SogliaMax As Integer
    Public POP_Abilitato As Integer
    Public PCPMIN_Volt As String
    Public PCPMAX_Volt As String
    Public PCP_Min_Soglia As Double
    Public PCP_Max_Soglia As Double
    ' 
    Public TH_AskESEGUI As Thread
    ''' <summary>
    ''' One Thread field per background job, starting with TH_AskESEGUI above, each Nothing until a
    ''' Thread is created and assigned. A Thread object cannot be started a second time, Start
    ''' throws ThreadStateException, so running a job again needs a new Thread in its field, and a
    ''' check such as IsAlive needs a test for Nothing first.
    ''' </summary>
    Public TH_PROCON_CLOUD As Thread
    Public TH_PROCON_GRAPH As Thread
    Public TH_IOT_VIATOR As Thread
    Public TH_IOT_SONOFF As Thread
    Public TH_ALL_LAPP As Thread
    Public TH_MEZZANOTTE As Thread
    Public TH_GIORNALE As Thread
    Public TH_GRAF_DIN As Thread
    Public TH_BMV_SERIALE As Thread
    Public TH_RELE_EGO As Thread
    Public TH_TEMPRUM_RICHIESTA As Thread
    Public TH_PLURITEMP_RICHIESTA As Thread
    Public TH_LITIO As Thread
    Public TH_PYL_SERIALE As Thread
    ''' <summary>
    ''' The Task fields also start Nothing; TASK_AskESEGUI and TASK_RELE_EGO sit beside TH_AskESEGUI
    ''' and TH_RELE_EGO as separate fields, so code that checks one does not see the state of the
    ''' other.
    ''' </summary>
    Public TASK_AskESEGUI As System.Threading.Tasks.Task
    Public TASK_RELE_EGO As System.Threading.Tasks.Task
    '
    Public RichiestaQPIRI_PerControllo_ParamVolt As Integer
    Public QPIRI_18_diComodo As String
    Public QPIRI_19_diComodo As String
    Public LetteraFlag As String
    Public ValoreCheck As Integer
    Public RichiestaQFLAG_PerControllo_ParamFlag As Integer
    Public QFLAGperParametriFlag As String = ""
    Public QPIRIperParamentriVolt As String = ""
    Public QPGS1perParamentriVolt As String = ""
    Public GiroQpiws As Integer
    Public ValoreByteQPIWS As Integer
    ''' <summary>
    ''' The QPIWS arrays here and below share bound 100, 101 entries each, so a position from 0 to
    ''' 100 is valid in QPIWS_Byte_ORA, QPIWS_Byte_PRIMA, InvioAllarmeQPIWSAbilitato, its _Triangolo
    ''' twin and AllarmeLampeggiaAncora alike.
    ''' </summary>
    Public QPIWS_Byte_ORA(100) As Integer
    Public QPIWS_Byte_PRIMA(100) As Integer
    Public LunghezzaQPIWS As Integer
    Public InvioAllarmeQPIWS_54_SogliaBatteria As Double
    Public InvioAllarmeQPIWSAbilitato(100) As Integer
    Public InvioAllarmeQPIWS_EMail As Integer
    Public InvioAllarmeQPIWS_Luciapp As Integer
    Public InvioAllarmeQPIWSAbilitato_Triangolo(100) As Integer
    Public AllarmeLampeggiaAncora(100) As Integer
    Public TestoAllarmeQPIWS As String
    Public FlagAllarmiTesto As String = String.Empty
    '
    Public com23 As System.IO.Ports.SerialPort = Nothing
    ''' <summary>
    ''' com23 above starts as Nothing and is only a declaration, whereas MSCommLITIO further down is
    ''' created as a SerialPort at module start; any member call on com23 before a port is assigned
    ''' throws NullReferenceException.
    ''' </summary>
    Public ChiudiCom23 As Boolean = False
    Public ConteggioVolteSOC As Integer = 0
    '
    Public MailNormale As String
    Public MailApp As String
    '###########################################################################################################
    '############################################################### S O N O F F #############################################
    Public Colore_InRete_Sonoff_Border(4) As Color
    ''' <summary>
    ''' The Sonoff color, state and label-color arrays have bound 4, in step with SONOFFConsentiti,
    ''' so device numbers 1 to 4 each have their own slot beside index 0; Color entries start as
    ''' Color.Empty and Boolean ones False.
    ''' </summary>
    Public Colore_InRete_Sonoff_Fill(4) As Color
    Public Colore_Abilitato_Sonoff_Border(4) As Color
    Public Colore_Abilitato_Sonoff_Fill(4) As Color
    Public AlmenoUnSonoffAbilitato As Boolean = False
    Public SonoffInRete(4) As Boolean
    Public AlmenoUnSonoffInRete As Boolean = False
    '
    Public StatoLampadina_Sonoff_Grigia(4) As Boolean
    Public StatoLampadina_Sonoff_Gialla(4) As Boolean
    '
    Public ColoreLabelNumero_Sonoff_Back(4) As Color
    Public ColoreLabelNumero_Sonoff_Fore(4) As Color

    Public ColoreLabelViatorSogliaWatt_Back As Color
    Public ColoreLabelViatorSogliaWatt_Fore As Color

    ''' <summary>
    ''' Index 0 repeats device 1, so Sonoff_PGroupAbilitato(3) is gpbSONOFF_Device3. Building this
    ''' array reads frmIoT, creating its default instance if needed. If frmIoT is being built
    ''' through its default instance and its own constructor is what first touches this module, the
    ''' default-instance mechanism rejects the nested request with InvalidOperationException, and
    ''' any exception here surfaces as TypeInitializationException on every later use of the module.
    ''' </summary>
    Public Sonoff_PGroupAbilitato() As GroupBox = New GroupBox() {frmIoT.gpbSONOFF_Device1, frmIoT.gpbSONOFF_Device1,
                                                                  frmIoT.gpbSONOFF_Device2, frmIoT.gpbSONOFF_Device3, frmIoT.gpbSONOFF_Device4}
    Public Sonoff_PCheckAbilitato() As CheckBox = New CheckBox() {frmIoT.chkSONOFF_Abilitato1, frmIoT.chkSONOFF_Abilitato1,
                                                                  frmIoT.chkSONOFF_Abilitato2, frmIoT.chkSONOFF_Abilitato3, frmIoT.chkSONOFF_Abilitato4}
    Public Sonoff_labelPorta() As Label = New Label() {frmIoT.lblIOTPorta1, frmIoT.lblIOTPorta1,
                                                        frmIoT.lblIOTPorta2, frmIoT.lblIOTPorta3, frmIoT.lblIOTPorta4}
    Public Sonoff_labelAzione() As Label = New Label() {frmIoT.lblSONOFFAzione1, frmIoT.lblSONOFFAzione1,
                                                        frmIoT.lblSONOFFAzione2, frmIoT.lblSONOFFAzione3, frmIoT.lblSONOFFAzione4}
    Public Sonoff_labelConnessione() As Label = New Label() {frmIoT.lblSONOFF_Connessione1, frmIoT.lblSONOFF_Connessione1,
                                                             frmIoT.lblSONOFF_Connessione2, frmIoT.lblSONOFF_Connessione3, frmIoT.lblSONOFF_Connessione4}
    '
    Public Sonoff_labelIp() As Label = New Label() {frmIoT.lblSONOFFIp1, frmIoT.lblSONOFFIp1,
                                                    frmIoT.lblSONOFFIp2, frmIoT.lblSONOFFIp3, frmIoT.lblSONOFFIp4}
    '
    Public Sonoff_PCommandTestOFF() As Button = New Button() {frmIoT.cmdSONOFF_TestOFF1, frmIoT.cmdSONOFF_TestOFF1,
                                                              frmIoT.cmdSONOFF_TestOFF2, frmIoT.cmdSONOFF_TestOFF3, frmIoT.cmdSONOFF_TestOFF4}
    Public Sonoff_PCommandTestON() As Button = New Button() {frmIoT.cmdSONOFF_TestON1, frmIoT.cmdSONOFF_TestON1,
                                                             frmIoT.cmdSONOFF_TestON2, frmIoT.cmdSONOFF_TestON3, frmIoT.cmdSONOFF_TestON4}
    '
    Public Sonoff_PictureLampOn() As PictureBox = New PictureBox() {frmIoT.pctSONOFF_LampON1, frmIoT.pctSONOFF_LampON1,
                                                                    frmIoT.pctSONOFF_LampON2, frmIoT.pctSONOFF_LampON3, frmIoT.pctSONOFF_LampON4}
    Public Sonoff_PictureLampOff() As PictureBox = New PictureBox() {frmIoT.pctSONOFF_LampOFF1, frmIoT.pctSONOFF_LampOFF1,
                                                                     frmIoT.pctSONOFF_LampOFF2, frmIoT.pctSONOFF_LampOFF3, frmIoT.pctSONOFF_LampOFF4}
    '
    Public Sonoff_TextIp() As TextBox = New TextBox() {frmIoT.txtSONOFF_Ip1, frmIoT.txtSONOFF_Ip1,
                                                       frmIoT.txtSONOFF_Ip2, frmIoT.txtSONOFF_Ip3, frmIoT.txtSONOFF_Ip4}
    '
    Public Sonoff_PTextPorta() As TextBox = New TextBox() {frmIoT.txtSONOFF_Porta1, frmIoT.txtSONOFF_Porta1,
                                                           frmIoT.txtSONOFF_Porta2, frmIoT.txtSONOFF_Porta3, frmIoT.txtSONOFF_Porta4}
    '
    Public Sonoff_PTextComandoOFF() As TextBox = New TextBox() {frmIoT.txtSONOFF_ComandoOFF1, frmIoT.txtSONOFF_ComandoOFF1,
                                                                frmIoT.txtSONOFF_ComandoOFF2, frmIoT.txtSONOFF_ComandoOFF3, frmIoT.txtSONOFF_ComandoOFF4}
    Public Sonoff_PTextComandoON() As TextBox = New TextBox() {frmIoT.txtSONOFF_ComandoON1, frmIoT.txtSONOFF_ComandoON1,
                                                               frmIoT.txtSONOFF_ComandoON2, frmIoT.txtSONOFF_ComandoON3, frmIoT.txtSONOFF_ComandoON4}
    '
    Public Sonoff_PCheckSR201() As CheckBox = New CheckBox() {frmIoT.chkSR201_1, frmIoT.chkSR201_1,
                                                              frmIoT.chkSR201_2, frmIoT.chkSR201_3, frmIoT.chkSR201_4}
    Public Sonoff_PComboAzionePred() As ComboBox = New ComboBox() {frmIoT.cmbSONOFF_TipoDiAzionePRED1, frmIoT.cmbSONOFF_TipoDiAzionePRED1,
                                                                   frmIoT.cmbSONOFF_TipoDiAzionePRED2, frmIoT.cmbSONOFF_TipoDiAzionePRED3, frmIoT.cmbSONOFF_TipoDiAzionePRED4}
    ''' <summary>
    ''' OvalShape comes from Microsoft.VisualBasic.PowerPacks, so this array, and with it the
    ''' initialization of the whole module, needs that assembly to load at run time.
    ''' </summary>
    Public Sonoff_ShapeInRete() As Microsoft.VisualBasic.PowerPacks.OvalShape = New Microsoft.VisualBasic.PowerPacks.OvalShape() {frmIoT.shpSONOFF_InRete1, frmIoT.shpSONOFF_InRete1,
                                                                                                                                  frmIoT.shpSONOFF_InRete2, frmIoT.shpSONOFF_InRete3, frmIoT.shpSONOFF_InRete4}
    ''' <summary>
    ''' The Viator arrays have four elements with index 0 repeating device 1, so
    ''' Viator_ShapeDisabAuto(2) is shpViatorDisabilitatoInAutomatico2; they stop at 3, while the
    ''' Sonoff arrays above go to 4.
    ''' </summary>
    Public Viator_ShapeDisabAuto() As Microsoft.VisualBasic.PowerPacks.OvalShape = New Microsoft.VisualBasic.PowerPacks.OvalShape() {frmIoT.shpViatorDisabilitatoInAutomatico1, frmIoT.shpViatorDisabilitatoInAutomatico1,
                                                                                                                                     frmIoT.shpViatorDisabilitatoInAutomatico2, frmIoT.shpViatorDisabilitatoInAutomatico3}
    Public Viator_ShapeInRete() As Microsoft.VisualBasic.PowerPacks.OvalShape = New Microsoft.VisualBasic.PowerPacks.OvalShape() {frmIoT.shpViator_InRete1, frmIoT.shpViator_InRete1,
                                                                                                                                  frmIoT.shpViator_InRete2, frmIoT.shpViator_InRete3}
    Public Viator_CheckAbilitato() As CheckBox = New CheckBox() {frmIoT.chkViator_Abilitato1, frmIoT.chkViator_Abilitato1,
                                                                 frmIoT.chkViator_Abilitato2, frmIoT.chkViator_Abilitato3}
    Public Viator_TextIp() As TextBox = New TextBox() {frmIoT.txtViator_Ip1, frmIoT.txtViator_Ip1,
                                                       frmIoT.txtViator_Ip2, frmIoT.txtViator_Ip3}
    Public Viator_TextPorta() As TextBox = New TextBox() {frmIoT.txtViator_Porta1, frmIoT.txtViator_Porta1,
                                                          frmIoT.txtViator_Porta2, frmIoT.txtViator_Porta3}
    ''' <summary>
    ''' These frmMain shapes follow the index layout of the frmIoT Viator arrays, so
    ''' Viator_ShapeInReteSuMain(3) and Viator_ShapeInRete(3) are the shapes numbered 3 on frmMain
    ''' and on frmIoT. Reading frmMain here creates its default instance if none exists.
    ''' </summary>
    Public Viator_ShapeInReteSuMain() As Microsoft.VisualBasic.PowerPacks.OvalShape = New Microsoft.VisualBasic.PowerPacks.OvalShape() {frmMain.shpVIATOR_InRete1, frmMain.shpVIATOR_InRete1,
                                                                                                                                        frmMain.shpVIATOR_InRete2, frmMain.shpVIATOR_InRete3}
    Public Viator_ShapeAbilitatoSuMain() As Microsoft.VisualBasic.PowerPacks.OvalShape = New Microsoft.VisualBasic.PowerPacks.OvalShape() {frmMain.shpVIATOR_Abilitato1, frmMain.shpVIATOR_Abilitato1,
                                                                                                                                           frmMain.shpVIATOR_Abilitato2, frmMain.shpVIATOR_Abilitato3}
    ''' <summary>
    ''' The Sonoff shapes and labels on frmMain pair the same way: index n from 1 to 4 matches the
    ''' frmIoT Sonoff arrays at n.
    ''' </summary>
    Public Sonoff_ShapeInReteSuMain() As Microsoft.VisualBasic.PowerPacks.OvalShape = New Microsoft.VisualBasic.PowerPacks.OvalShape() {frmMain.shpSONOFF_InRete1, frmMain.shpSONOFF_InRete1,
                                                                                                                                        frmMain.shpSONOFF_InRete2, frmMain.shpSONOFF_InRete3, frmMain.shpSONOFF_InRete4}
    Public Sonoff_ShapeAbilitatoSuMain() As Microsoft.VisualBasic.PowerPacks.OvalShape = New Microsoft.VisualBasic.PowerPacks.OvalShape() {frmMain.shpSONOFF_Abilitato1, frmMain.shpSONOFF_Abilitato1,
                                                                                                                                           frmMain.shpSONOFF_Abilitato2, frmMain.shpSONOFF_Abilitato3, frmMain.shpSONOFF_Abilitato4}
    Public Sonoff_labelNumeroSuMain() As Label = New Label() {frmMain.lblSONOFF_1, frmMain.lblSONOFF_1,
                                                              frmMain.lblSONOFF_2, frmMain.lblSONOFF_3, frmMain.lblSONOFF_4}
    '###########################################################################################################
    '############################################################### L I T I O #############################################
    Public LITIO_NumeroComStringa As String
    '
    Public LITIO_Serialepronta As Boolean
    Public LITIO_ErroriSerialeNonPronta As Integer
    Public LITIO_Incoming As String
    Public LITIO_ReturnStr As String
    Public LITIO_Partito As Boolean
    Public PassatoDaLITIOPartito As Boolean
    Public LITIO_Abilitato As Integer
    Public LITIO_TxRx As String
    Public LitioLucPing As Integer
    Public LitioLucIP As String
    '
    Public LITIO_SerialNumber As String = ""
    '
    Public LITIO_VoltBatteria(20) As Double
    ''' <summary>
    ''' LITIO_VoltBatteria above has 21 entries, 0 to 20, while the frmLitio picture and label
    ''' arrays below hold 17 controls each, 0 to 16, with no repeated first element, so
    ''' LITIO_PictBatt(i) is pctLitioBatt_i and only indexes up to 16 have a control.
    ''' </summary>
    Public NumeroBatteriePresenti As Integer = 0
    Public ComandoDaInviareLITIO As Integer = 3
    Public GiroByteLitio As Integer = 0
    '
    Public LITIO_PictBatt() As PictureBox = New PictureBox() {frmLitio.pctLitioBatt_0, frmLitio.pctLitioBatt_1,
                                                              frmLitio.pctLitioBatt_2, frmLitio.pctLitioBatt_3, frmLitio.pctLitioBatt_4, frmLitio.pctLitioBatt_5, frmLitio.pctLitioBatt_6, frmLitio.pctLitioBatt_7,
                                                              frmLitio.pctLitioBatt_8, frmLitio.pctLitioBatt_9, frmLitio.pctLitioBatt_10, frmLitio.pctLitioBatt_11, frmLitio.pctLitioBatt_12, frmLitio.pctLitioBatt_13,
                                                              frmLitio.pctLitioBatt_14, frmLitio.pctLitioBatt_15, frmLitio.pctLitioBatt_16}
    '
    Public LITIO_LabelVoltBatt() As Label = New Label() {frmLitio.lblLitioVolt_0, frmLitio.lblLitioVolt_1,
                                                         frmLitio.lblLitioVolt_2, frmLitio.lblLitioVolt_3, frmLitio.lblLitioVolt_4, frmLitio.lblLitioVolt_5, frmLitio.lblLitioVolt_6, frmLitio.lblLitioVolt_7,
                                                         frmLitio.lblLitioVolt_8, frmLitio.lblLitioVolt_9, frmLitio.lblLitioVolt_10, frmLitio.lblLitioVolt_11, frmLitio.lblLitioVolt_12, frmLitio.lblLitioVolt_13,
                                                         frmLitio.lblLitioVolt_14, frmLitio.lblLitioVolt_15, frmLitio.lblLitioVolt_16}
    '
    Public LITIO_LabelNumBatt() As Label = New Label() {frmLitio.lblLitioNum_0, frmLitio.lblLitioNum_1,
                                                        frmLitio.lblLitioNum_2, frmLitio.lblLitioNum_3, frmLitio.lblLitioNum_4, frmLitio.lblLitioNum_5, frmLitio.lblLitioNum_6, frmLitio.lblLitioNum_7,
                                                        frmLitio.lblLitioNum_8, frmLitio.lblLitioNum_9, frmLitio.lblLitioNum_10, frmLitio.lblLitioNum_11, frmLitio.lblLitioNum_12, frmLitio.lblLitioNum_13,
                                                        frmLitio.lblLitioNum_14, frmLitio.lblLitioNum_15, frmLitio.lblLitioNum_16}
    '
    Public MSCommLITIO As New System.IO.Ports.SerialPort
    ''' <summary>
    ''' MSCommLITIO above is created at module start as a closed SerialPort with the class defaults,
    ''' so its port name and settings must be set before Open. LITIO_Stringa_Hex has four slots, 0
    ''' to 3, each Nothing until assigned.
    ''' </summary>
    Public LITIO_Stringa_Hex(3) As String
    Public RispostaLITIO As String = ""
    Public LITIO_TotVolt As Double = 0
    Public LITIO_PercCarica As Integer = 0
    ' 
    Public SP24_Presente As Integer = 0
    '###########################################################################################################
    '############################################################### E G O #############################################
    Public EGO_RispostaInvio As String = String.Empty
    ' 
    Public EGO_StringaSlot(24) As String
    ''' <summary>
    ''' EGO_StringaSlot and EGO_AbilSlot have bound 24, so 25 entries, while EGO_GroupOra and
    ''' EGO_CheckSlot below hold 24 controls at 0 to 23, gbpOre0 to gbpOre23 and chkOraAbil_0 to
    ''' chkOraAbil_23, with no repeated element; index 24 of the string arrays has no matching
    ''' control.
    ''' </summary>
    Public EGO_AbilSlot(24) As String
    Public EGO_Stringa As String
    Public EGO_RispostaPing As Boolean
    Public EGO_IP As String
    Public EGO_Porta As Integer
    Public EGOInRete As Boolean
    ''' <summary>
    ''' A single CheckBox reference that stays Nothing until assigned; no initializer ties it to any
    ''' form.
    ''' </summary>
    Public EGO_OUT As CheckBox
    '
    Public EGO_Stringa_D1mini As String
    Public EGO_AbilTutto As Integer
    Public EGO_Ritardo As Integer
    Public Colore_InRete_EGO_Border As Color
    Public Colore_InRete_EGO_Fill As Color
    Public Colore_Risposta_EGO_TX_Border As Color
    Public Colore_Risposta_EGO_TX_Fill As Color
    Public Colore_AbilTutto_EGO_Border As Color
    Public Colore_AbilTutto_EGO_Fill As Color
    Public PassatoDaEGO_Orario As Integer
    '####################################################### C L O U D ##############################################
    Public ControlloDelComandoInviato As String
    Public RispostaLucicloud As String
    Public CloudLog As String
    '
    Public Risposta_5535 As String
    Public Seriale_5535 As String
    Public Controllo_5535 As Boolean
    Public RispostaNegativa_5535 As Integer
    Public AdessoQUIPer5535 As String
    Public Stringa5535DaInviare_MAC As String
    Public Stringa5535DaInviare_HD As String
    Public Stringa5535DaInviare_MB As String
    Public StringaViatorDisplayCryptataDaInviare As String
    Public Key5535 As String
    Public Cd5535 As Integer
    Public Ch5535 As Integer
    Public Cm5535 As Integer
    Public btnCesare_VISIBILE As Boolean
    Public pctCesare_COLORE As Color
    Public VoltePassateDa5535Intero As Integer
    '
    Public Anno As Integer
    Public Giorno As Integer
    Public Mese As Integer
    Public Ora As Integer
    Public Minuto As Integer
    Public Secondo As Integer
    Public MinutoPrecedente As Integer
    Public MinutoPrecedente2 As Integer
    Public MinutoPrecedente3 As Integer
    Public OraPrecedente As Integer
    Public OraPrecedenteEGO As Integer
    Public OraPrecedenteEGO_Prelettura As Integer
    Public SecondoPerIOT_Esegui As Integer
    '
    Public FileDemoDaLeggereGiaAperto As Boolean
    Public PaginaIstruzioni As String
    Public BannerStartLeft As Integer
    Public BannerStopLeft As Integer
    Public TestoBanner As String
    Public lblBanner_VISIBILE As Boolean
    Public NumeroVersioneRisposta As String
    Public lblInfoVersioneDaServer_VISIBILE As Boolean
    '
    Public ImpiantoModelloInverter As String
    Public ImpiantoVoltInverter As String
    Public ImpiantoTotWattPannelli As Integer
    Public ImpiantoQtyBatteriePerBanco As Integer
    Public ImpiantoNumBanchiBatteria As Integer
    Public ImpiantoTotAmpBatterie As Integer
    '
    Public TemprumAbilitato As Integer
    Public TemprumIP As String
    Public TemprumPing As Integer
    Public IndirizzoTemprum As String
    Public gpbTemprum_VISIBILE As Boolean
    Public pnlTemprumOrario_VISIBILE As Boolean
    Public shpTemprumTX_FILLCOLOR As Color
    Public shpTemprumTX_BORDERCOLOR As Color
    Public lblOrarioTemprum_TEXT As String
    '
    Public PluriTempAbilitato As Integer
    Public PluriTempIP As String
    Public PluriTempPing As Integer
    Public IndirizzoPluriTemp As String
    Public gpbPluriTemp_VISIBILE As Boolean
    Public pnlPluriTempOrario_VISIBILE As Boolean
    Public shpPluriTempTX_FILLCOLOR As Color
    Public shpPluriTempTX_BORDERCOLOR As Color
    Public lblOrarioPluriTemp_TEXT As String
    '
    Public UTC_Offset_TotMin As Integer
    Public DataScadenzaSottoscrizioneRisposta As String
    Public txtIndirizzoScadenzaSottoscrizione_VISIBILE As Boolean
    Public ColoreScadenza As Color
    Public ColoreFondoScadenza As Color
    Public DataDelServer As String
    Public GiorniMancantiAllaScadenza As Integer
    '
    Public EGO_Etic() As TextBox = New TextBox() {frmEGO.txtNome1, frmEGO.txtNome1,
                                                  frmEGO.txtNome2, frmEGO.txtNome3, frmEGO.txtNome4, frmEGO.txtNome5, frmEGO.txtNome6, frmEGO.txtNome7, frmEGO.txtNome8}
    '
    Public EGO_GroupOra() As GroupBox = New GroupBox() {frmEGO.gbpOre0, frmEGO.gbpOre1, frmEGO.gbpOre2, frmEGO.gbpOre3, frmEGO.gbpOre4, frmEGO.gbpOre5,
                                                       frmEGO.gbpOre6, frmEGO.gbpOre7, frmEGO.gbpOre8, frmEGO.gbpOre9, frmEGO.gbpOre10, frmEGO.gbpOre11,
                                                        frmEGO.gbpOre12, frmEGO.gbpOre13, frmEGO.gbpOre14, frmEGO.gbpOre15, frmEGO.gbpOre16, frmEGO.gbpOre17,
                                                       frmEGO.gbpOre18, frmEGO.gbpOre19, frmEGO.gbpOre20, frmEGO.gbpOre21, frmEGO.gbpOre22, frmEGO.gbpOre23}
    '
    Public EGO_CheckSlot() As CheckBox = New CheckBox() {frmEGO.chkOraAbil_0, frmEGO.chkOraAbil_1, frmEGO.chkOraAbil_2, frmEGO.chkOraAbil_3, frmEGO.chkOraAbil_4, frmEGO.chkOraAbil_5,
                                                          frmEGO.chkOraAbil_6, frmEGO.chkOraAbil_7, frmEGO.chkOraAbil_8, frmEGO.chkOraAbil_9, frmEGO.chkOraAbil_10, frmEGO.chkOraAbil_11,
                                                        frmEGO.chkOraAbil_12, frmEGO.chkOraAbil_13, frmEGO.chkOraAbil_14, frmEGO.chkOraAbil_15, frmEGO.chkOraAbil_16, frmEGO.chkOraAbil_17,
                                                         frmEGO.chkOraAbil_18, frmEGO.chkOraAbil_19, frmEGO.chkOraAbil_20, frmEGO.chkOraAbil_21, frmEGO.chkOraAbil_22, frmEGO.chkOraAbil_23}
    ''' <summary>
    ''' Index 0 repeats ckb0_1; from index 1 the boxes run in blocks of eight per row 0 to 23, so
    ''' ckbR_C sits at R*8+C: ckb2_3 is at 2*8+3 = 19 and ckb23_8 at 192, the last of 193 elements.
    ''' EGO_Etic above uses the same pattern, index n holding txtNome n for n from 1 to 8.
    ''' </summary>
    Public EGO_CheckOra() As CheckBox = New CheckBox() {frmEGO.ckb0_1, frmEGO.ckb0_1, frmEGO.ckb0_2, frmEGO.ckb0_3, frmEGO.ckb0_4, frmEGO.ckb0_5, frmEGO.ckb0_6, frmEGO.ckb0_7, frmEGO.ckb0_8,
         frmEGO.ckb1_1, frmEGO.ckb1_2, frmEGO.ckb1_3, frmEGO.ckb1_4, frmEGO.ckb1_5, frmEGO.ckb1_6, frmEGO.ckb1_7, frmEGO.ckb1_8,
         frmEGO.ckb2_1, frmEGO.ckb2_2, frmEGO.ckb2_3, frmEGO.ckb2_4, frmEGO.ckb2_5, frmEGO.ckb2_6, frmEGO.ckb2_7, frmEGO.ckb2_8,
         frmEGO.ckb3_1, frmEGO.ckb3_2, frmEGO.ckb3_3, frmEGO.ckb3_4, frmEGO.ckb3_5, frmEGO.ckb3_6, frmEGO.ckb3_7, frmEGO.ckb3_8,
         frmEGO.ckb4_1, frmEGO.ckb4_2, frmEGO.ckb4_3, frmEGO.ckb4_4, frmEGO.ckb4_5, frmEGO.ckb4_6, frmEGO.ckb4_7, frmEGO.ckb4_8,
         frmEGO.ckb5_1, frmEGO.ckb5_2, frmEGO.ckb5_3, frmEGO.ckb5_4, frmEGO.ckb5_5, frmEGO.ckb5_6, frmEGO.ckb5_7, frmEGO.ckb5_8,
         frmEGO.ckb6_1, frmEGO.ckb6_2, frmEGO.ckb6_3, frmEGO.ckb6_4, frmEGO.ckb6_5, frmEGO.ckb6_6, frmEGO.ckb6_7, frmEGO.ckb6_8,
         frmEGO.ckb7_1, frmEGO.ckb7_2, frmEGO.ckb7_3, frmEGO.ckb7_4, frmEGO.ckb7_5, frmEGO.ckb7_6, frmEGO.ckb7_7, frmEGO.ckb7_8,
         frmEGO.ckb8_1, frmEGO.ckb8_2, frmEGO.ckb8_3, frmEGO.ckb8_4, frmEGO.ckb8_5, frmEGO.ckb8_6, frmEGO.ckb8_7, frmEGO.ckb8_8,
         frmEGO.ckb9_1, frmEGO.ckb9_2, frmEGO.ckb9_3, frmEGO.ckb9_4, frmEGO.ckb9_5, frmEGO.ckb9_6, frmEGO.ckb9_7, frmEGO.ckb9_8,
         frmEGO.ckb10_1, frmEGO.ckb10_2, frmEGO.ckb10_3, frmEGO.ckb10_4, frmEGO.ckb10_5, frmEGO.ckb10_6, frmEGO.ckb10_7, frmEGO.ckb10_8,
         frmEGO.ckb11_1, frmEGO.ckb11_2, frmEGO.ckb11_3, frmEGO.ckb11_4, frmEGO.ckb11_5, frmEGO.ckb11_6, frmEGO.ckb11_7, frmEGO.ckb11_8,
         frmEGO.ckb12_1, frmEGO.ckb12_2, frmEGO.ckb12_3, frmEGO.ckb12_4, frmEGO.ckb12_5, frmEGO.ckb12_6, frmEGO.ckb12_7, frmEGO.ckb12_8,
         frmEGO.ckb13_1, frmEGO.ckb13_2, frmEGO.ckb13_3, frmEGO.ckb13_4, frmEGO.ckb13_5, frmEGO.ckb13_6, frmEGO.ckb13_7, frmEGO.ckb13_8,
         frmEGO.ckb14_1, frmEGO.ckb14_2, frmEGO.ckb14_3, frmEGO.ckb14_4, frmEGO.ckb14_5, frmEGO.ckb14_6, frmEGO.ckb14_7, frmEGO.ckb14_8,
         frmEGO.ckb15_1, frmEGO.ckb15_2, frmEGO.ckb15_3, frmEGO.ckb15_4, frmEGO.ckb15_5, frmEGO.ckb15_6, frmEGO.ckb15_7, frmEGO.ckb15_8,
         frmEGO.ckb16_1, frmEGO.ckb16_2, frmEGO.ckb16_3, frmEGO.ckb16_4, frmEGO.ckb16_5, frmEGO.ckb16_6, frmEGO.ckb16_7, frmEGO.ckb16_8,
         frmEGO.ckb17_1, frmEGO.ckb17_2, frmEGO.ckb17_3, frmEGO.ckb17_4, frmEGO.ckb17_5, frmEGO.ckb17_6, frmEGO.ckb17_7, frmEGO.ckb17_8,
         frmEGO.ckb18_1, frmEGO.ckb18_2, frmEGO.ckb18_3, frmEGO.ckb18_4, frmEGO.ckb18_5, frmEGO.ckb18_6, frmEGO.ckb18_7, frmEGO.ckb18_8,
         frmEGO.ckb19_1, frmEGO.ckb19_2, frmEGO.ckb19_3, frmEGO.ckb19_4, frmEGO.ckb19_5, frmEGO.ckb19_6, frmEGO.ckb19_7, frmEGO.ckb19_8,
         frmEGO.ckb20_1, frmEGO.ckb20_2, frmEGO.ckb20_3, frmEGO.ckb20_4, frmEGO.ckb20_5, frmEGO.ckb20_6, frmEGO.ckb20_7, frmEGO.ckb20_8,
         frmEGO.ckb21_1, frmEGO.ckb21_2, frmEGO.ckb21_3, frmEGO.ckb21_4, frmEGO.ckb21_5, frmEGO.ckb21_6, frmEGO.ckb21_7, frmEGO.ckb21_8,
         frmEGO.ckb22_1, frmEGO.ckb22_2, frmEGO.ckb22_3, frmEGO.ckb22_4, frmEGO.ckb22_5, frmEGO.ckb22_6, frmEGO.ckb22_7, frmEGO.ckb22_8,
         frmEGO.ckb23_1, frmEGO.ckb23_2, frmEGO.ckb23_3, frmEGO.ckb23_4, frmEGO.ckb23_5, frmEGO.ckb23_6, frmEGO.ckb23_7, frmEGO.ckb23_8}

    '############################################################## S Y S I N F O ##########################################
    Public PassatoDaAllarmeAvvenutoBMV As Integer = 0
    ''' <summary>
    ''' All system-information strings here start as String.Empty, so string members can be called
    ''' on them before they are filled.
    ''' </summary>
    Public SysOperativo As String = String.Empty
    Public NumTecnicoSO As String = String.Empty
    Public InfoProcessore As String = String.Empty
    Public MemTotale As String = String.Empty
    Public RisolMonitor As String = String.Empty
    Public Mac As String = String.Empty
    Public NumeroSerialeHD As String = String.Empty
    Public NumeroSerialeHD_Destra12 As String = String.Empty
    Public NumeroSerialeMB As String = String.Empty
    '
    '################################################################### T E M P R U M #############################################
    Public Temprum_Tem As Double = 99.9
    Public Temprum_Hum As Integer = 99
    Public Temprum_Pre As Integer = 9999
    Public Temprum_Segnale As Integer = 9
    Public Temprum_Fav As Integer = 999
    Public Temprum_Gas As Integer = 99
    '
    Public PluriTemp_1 As Double = 99.9
    Public PluriTemp_2 As Double = 99.9
    Public PluriTemp_3 As Double = 99.9
    Public PluriTemp_4 As Double = 99.9
    Public PluriTemp_Segnale As Integer = 9
    '
    Public TimeZoneIndice As Integer = 0
    Public TimeZoneStringa As String = ""
    Public DataScadenzaSottoscrizione As String = ""
    '################################################################### S O N O F F #############################################
    Public SONOFF_NumDevice(4) As Integer
    ''' <summary>
    ''' The Sonoff data arrays share bound 4 with the Sonoff control arrays, so SONOFF_Ip(n) and
    ''' Sonoff_TextIp(n) refer to the same device n for n from 1 to 4. Index 0 exists here too but,
    ''' unlike in the control arrays, is a separate slot of its own.
    ''' </summary>
    Public SONOFF_Stato(4) As Integer
    Public SONOFF_Abilitato(4) As Integer
    Public SONOFF_Azione(4) As Integer
    Public SONOFF_Ip(4) As String
    Public SONOFF_SR201(4) As Integer
    Public SONOFF_Porta(4) As Integer
    Public SONOFF_ComandoON(4) As String
    Public SONOFF_ComandoOFF(4) As String
    Public SONOFF_ComandoLiberoDiPartire(4) As Integer
    Public SONOFF_RispostaPing(4) As Integer
    Public SONOFF_RispostaComando(4) As Integer
    '
    '##################### Variabili per Invio comandi in caso di allarme a Sonoff e a Viator ##################################################
    Public SONOFF_SogliaSurplus As Integer
    Public SONOFF_SogliaSurplusSenzaFloat As Integer
    Public SONOFF_SogliaCrepuscolare As Integer
    Public SONOFF_SogliaTempInverterON As Integer
    Public SONOFF_SogliaTempInverterOFF As Integer
    Public SONOFF_SogliaTempTemprumON As Integer
    Public SONOFF_SogliaTempTemprumOFF As Integer

    Public SONOFF_Surplus_Isteresi As Integer
    Public SONOFF_Surplus_Isteresi_Senza_Float As Integer
    Public SONOFF_Crepuscolare_Isteresi As Integer
    Public SONOFF_Temperatura_Inverter_Isteresi As Integer
    Public SONOFF_Temperatura_Temprum_Isteresi As Integer
    Public SONOFF_Su_Assorbimento As Integer

    '################################################################### V I A T O R #############################################
    Public VIATOR_SogliaWatt As Integer
    Public VIATOR_Isteresi As Integer
    Public VIATOR_InverterMode As String
    Public VIATOR_Stringa_LED As String
    Public VIATOR_Stringa_DISPLAY As String
    Public VIATOR_PerDisplay As String ' Stringa che arriva dall'arduino USB direttamente al Viator Display 
    Public Ls As Integer
    Public Ts As Integer
    Public Lv As Integer
    Public Tv As Integer
    Public ViatorDisplayLum As Integer
    Public ViatorDisplayOin As Integer
    Public ViatorDisplayOfi As Integer
    Public ViatorDisplayLed As Integer
    Public ViatorDisplaySecondiRotazione As Integer
    Public ViatorDisplayRot As Integer
    Public ViatorDisplayBuz As Integer
    Public ViatorDisplaySonoff As String
    Public AssorbMaggioreDellaSoglia As Integer
    '
    Public VIATOR_RispostaPing(3) As Boolean
    '
    Public VIATOR_Abilitato(3) As Integer
    ''' <summary>
    ''' The VIATOR data arrays share bound 3 with the Viator control arrays, so VIATOR_Ip(n) and
    ''' Viator_TextIp(n) refer to the same Viator for n from 1 to 3; VIATOR_RispostaPing above has
    ''' the same bound.
    ''' </summary>
    Public VIATOR_Ip(3) As String
    Public VIATOR_Porta(3) As Integer
    Public VIATOR_ComandoLiberoDiPartire(3) As Integer
    Public VIATOR_OrarioPartenzaDisabilitato(3) As String
    '################################################ C R E P U S C O L A R E #######################################

    Public ConteggioVolteCrepuscolare As Integer
    Public VIATOR_Sovraccarico As String
    Public VIATOR_BulkFloat As String
    Public ViatorComandoGrafico As String

    ''''   ''' BACKUP -------------------------------------------------------------------------------------------------------------
    '
    Public GiaPassatoPerInizioIsteresiCrepuscolare As Integer
    ''' <summary>
    ''' In this group each Integer GiaPassatoPer field starts at 0 and each Date field, such as
    ''' I_I_C here, at Date.MinValue; none of the Dates is set to the current time at start.
    ''' </summary>
    Public I_I_C As Date
    Public GiaPassatoPerFineIsteresiCrepuscolare As Integer
    Public F_I_C As Date

    Public GiaPassatoPerInizioIsteresiTemperatura As Integer
    Public I_I_T As Date
    Public GiaPassatoPerFineIsteresiTemperatura As Integer
    Public F_I_T As Date

    Public GiaPassatoPerInizioIsteresiSurplus As Integer
    Public I_I_S As Date
    Public GiaPassatoPerFineIsteresiSurplus As Integer
    Public F_I_S As Date

    Public GiaPassatoPerInizioIsteresiSurplusSenzaFloat As Integer
    Public I_I_S_S_F As Date
    Public GiaPassatoPerFineIsteresiSurplusSenzaFloat As Integer
    Public F_I_S_S_F As Date

    Public GiaPassatoPerInizioIsteresiViator As Integer
    Public I_I_V As Date

    ''' --------------------------------------------------------------------------------------------------------------------
    '
    Public I_O_J As Date
    Public GiaPassatoPerInizio_On_a_Tempo As Integer
    '
    '###############################################################################################################################################################################################
    '######################################################################################## METEO #######################################################
    Public LuciWeatherAbilitato As Integer
    Public LuciWeatherId As String
    Public LuciWeatherServer As String
    Public LuciWeatherLat As String
    Public LuciWeatherLon As String
    Public IndirizzoRichiestaWeather As String
    '
    Public WeatherNumIcona As Integer
    Public WeatherNameIcona As String
    Public WeatherCodNumber As String
    Public WeatherUpdate As String
    Public WeatherTemperature As String
    Public WeatherHumidity As String
    Public WeatherPressure As String
    Public WeatherTime As String
    Public WeatherName As String
    '
    Public LuciCloudAbilitato As Integer
    Public LuciCloudPwd As String
    Public LuciCloudServer As String
    '
    Public ProvenienzaCombo As Integer
    Public TestoQPIRI_PrimaDelCambio As String
    '
    Public PrimoPassaggioLuciWeather As Integer
    '
    Public InfoLuciapp As String
    Public MessaggioLuciapp As String
    '
    Public QPIGS_12_PYL As Double
    Public QPIGS_14_TreRegolatori As Double
    '
    Public Q1_Tsx As Integer
    Public Q1_Tdx As Integer
    Public Q1_Tmb As Integer
    Public Q1_Fan As Integer
    Public Q1_Errori As Integer = 0
    '
    Public CostoMensileSottoscrizione As Double = 6
    ''' <summary>
    ''' Twelve monthly amounts of 6 add up to 72, against 66 for CostoAnnualeSottoscrizione; both
    ''' are plain Doubles, not constants.
    ''' </summary>
    Public CostoAnnualeSottoscrizione As Double = 66
    '####################################################### P Y L O N T E C H ######################################################
    Public HexToString_PYL As String = ""
    ''' <summary>
    ''' Nine group boxes at indexes 0 to 8, gpb_batt00 to gpb_batt08, with no repeated first
    ''' element, so PYL_Batt(n) is gpb_batt0n and index 0 is a control of its own. Building it reads
    ''' frmPYLONTECH, creating its default instance if none exists.
    ''' </summary>
    Public PYL_Batt() As GroupBox = New GroupBox() {frmPYLONTECH.gpb_batt00, frmPYLONTECH.gpb_batt01, frmPYLONTECH.gpb_batt02, frmPYLONTECH.gpb_batt03, frmPYLONTECH.gpb_batt04,
                                                    frmPYLONTECH.gpb_batt05, frmPYLONTECH.gpb_batt06, frmPYLONTECH.gpb_batt07, frmPYLONTECH.gpb_batt08}
    '
    Public PYL_Delay_Aggiorna_Grafica As Integer = 15000 'Tempo per Aggiornare la schermata dopo l'Invio del Comando
    ''' <summary>
    ''' PYL_Delay_LetturaDati is twice PYL_Delay_Aggiorna_Grafica, 30000 against 15000; both are
    ''' fields, not constants, so a change at run time affects every later reader.
    ''' </summary>
    Public PYL_Delay_LetturaDati As Integer = 30000
    '
End Module
