Partial Module Language
    ''' <summary>
    ''' Fills every Italian label table by fixed index. Only the indices written here change. Any
    ''' slot this sub skips keeps its earlier value. Each table must already be sized to at least
    ''' its highest index used here (EticMain 101, EticSetup 79, EticIOT 70, EticBMV 61). Otherwise
    ''' the write throws IndexOutOfRangeException and the labels after it are left unset.
    ''' NumeroVersione, InverterCloud, ValoreDefaultDifferente and InverterOwner are joined into the
    ''' text when this runs. Set them first; a later change shows only after this sub runs again.
    ''' </summary>
    Sub LINGUAGGIO_ITA()


        '-------------------------------------------------------------------
        'LINGUAGGIO PAGINA MAIN
        EticMain(1) = "Carica"
        ' Same text as index 1 but a separate slot. Both indices are read independently, so keep
        ' both.
        EticMain(2) = "Carica"

        ' Index 3 has the same text as EticBMV(18), and index 1 matches EticBMV(46). The tables
        ' are filled separately, so a wording change has to be made in each one.
        EticMain(3) = "Scarica"
        ' The accented letter is kept exactly as typed in this source file. Keep the file's text
        ' encoding when editing, or this label and every other accented one will show altered
        ' characters.
        EticMain(4) = "Capacità %"
        EticMain(5) = "Watt da Batt"

        ' Indices 6, 7, 8 and 10 carry a space on each side, while 9 and 11 to 14 carry none. Keep
        ' that padding in a translation so these labels keep their spacing.
        EticMain(6) = " Batteria "
        EticMain(7) = " Pannelli "
        EticMain(8) = " Consumo Attuale "
        EticMain(9) = "CARICO"

        EticMain(10) = " Temperatura "
        EticMain(11) = "Contatore"
        EticMain(12) = "Timer"
        EticMain(13) = "Stats"
        EticMain(14) = "Comando"

        ' The trailing space keeps anything appended after this title apart from its last word.
        EticMain(15) = "Monitor per Inverter MPP-SOLAR 4048 "
        ' This text ends without a space, unlike index 29. Anything joined directly after it has
        ' to bring its own gap.
        EticMain(16) = "Mivobex partirà tra"
        EticMain(17) = "Clicca per interrompere"
        EticMain(18) = "... Attendere ..."
        EticMain(19) = "CARICAMENTO DATI"
        EticMain(20) = "Visite"
        ' Ends in a space, so a port name appended directly reads as a separate word. Index 27
        ' holds the text for when there is no port.
        EticMain(21) = "Porta "
        EticMain(22) = " SITUAZIONE "
        ' Singular at 23, plural at 24. The leading space keeps the number apart, e.g. "1
        ' secondo", "30 secondi".
        EticMain(23) = " secondo"
        EticMain(24) = " secondi"
        ' Index 25 is padded on both sides, while 23 and 24 carry only a leading space. A value
        ' appended after index 25 is therefore already separated from it.
        EticMain(25) = " minuti "
        ' Ends in a colon and a space, so an appended value sits one space after the colon.
        EticMain(26) = " Prossima registrazione dati : "
        EticMain(27) = "nessuna porta"
        EticMain(28) = "SOLARE"
        ' The trailing space here and the leading space in index 30 are part of the join. For
        ' example, EticMain(29) & 5 & EticMain(30) gives "Ci sono stati 5 errori consecutivi."
        EticMain(29) = "Ci sono stati "
        EticMain(30) = " errori consecutivi."
        EticMain(31) = "Esco ?"
        ' The trailing space separates an appended number. For example, joining 4 gives "Ricezione
        ' dati - Errore n. 4".
        EticMain(32) = "Ricezione dati - Errore n. "
        ' Index 33 ends in a colon and a space, and index 34 starts with a space. Joined around a
        ' count, as in EticMain(33) & 12 & EticMain(34), they give "ERRATO : 12 caratteri".
        EticMain(33) = "ERRATO : "
        EticMain(34) = " caratteri"
        ' All three labels are 12 characters wide: "GESTORE" plus 5 spaces, "BATTERIA" plus 4,
        ' "SOLE" plus 8. Keep that width when editing so joined text stays aligned.
        EticMain(35) = "GESTORE     "
        EticMain(36) = "BATTERIA    "
        EticMain(37) = "SOLE        "

        EticMain(38) = "CAMBIATO"
        EticMain(39) = "NON VALIDO"
        EticMain(40) = "Linea "
        EticMain(41) = "Linea Dati : "
        EticMain(42) = "Errore "
        EticMain(43) = "Info da inverter "

        ' Indices 44 to 46 have their spacing built in: 44 ends in a space, 45 is padded on both
        ' sides and 46 ends in a space. Index 48 keeps the same shape as 44, with only the word
        ' after the dash changed.
        EticMain(44) = "MIVOBEX - Avviso ALLARME "
        EticMain(45) = " da "
        EticMain(46) = "Codice "

        ' Ends in a space like the other prefixes in this block, so an appended value stays
        ' separate.
        EticMain(47) = "Ripristino "
        EticMain(48) = "MIVOBEX - Avviso RIPRISTINO "

        ' Leading space only, so this text attaches after a value without touching it.
        EticMain(49) = " NON CODIFICATO"
        ' Ends in an underscore with no space, so anything appended joins straight onto it.
        EticMain(50) = "SCRIVI_"
        ' Index 51 ends in a space. Index 52 has no leading space while index 54 has one, so the
        ' two outcomes need different spacing from whatever is placed before them.
        EticMain(51) = "File "
        EticMain(52) = "creato"
        EticMain(53) = "Buon lavoro con "
        EticMain(54) = " NON creato"
        EticMain(55) = "Contattare l'autore"
        ' The double vbCrLf leaves a blank line between the two sentences; EticMain(66) and (69)
        ' use the same layout.
        EticMain(56) = "Mancata connessione con l'inverter" & vbCrLf & vbCrLf & "Verificare la porta di comunicazione"
        EticMain(57) = "Errore SCT - Versione obsoleta Di MIVOBEX - Rivolgersi all'autore"
        ' The reset to "" comes first so that a second call of this sub does not append the text
        ' onto the previous one. EticLog(13), EticLog(15) and EticTool(6) follow the same pattern.
        EticMain(58) = ""
        ' The first two appended pieces end in vbCrLf and the last does not, so the finished text
        ' has exactly three lines.
        EticMain(58) = EticMain(58) & "Premendo OK si entrerà nel MENU SETUP " & vbCrLf
        EticMain(58) = EticMain(58) & "per scegliere la porta seriale o la porta USB" & vbCrLf
        EticMain(58) = EticMain(58) & "per la comunicazione con l'inverter"
        EticMain(59) = "PRIMA INSTALLAZIONE"
        ' NumeroVersione is fixed into the message when this runs. The text ends in a space so
        ' whatever is appended stays apart from "firmware".
        EticMain(60) = "Contattare l'autore" & vbCrLf & vbCrLf & "La versione " & NumeroVersione & " di MIVOBEX non è compatibile" & vbCrLf & "col firmware "
        ' This uses a single vbCrLf, unlike the blank-line layout of indices 56, 66 and 69, so the
        ' two sentences sit on adjacent lines.
        EticMain(61) = "File DEMO mancante " & vbCrLf & "Contattare l'autore"
        ' ValoreDefaultDifferente is read once, here. The message will not follow later changes
        ' until this sub runs again.
        EticMain(62) = " Parametri di configurazione differenti dal default : " & ValoreDefaultDifferente & " "
        EticMain(63) = "Errore PIDC - Utilizzo del programma non consentito  - Rivolgersi all'autore"
        ' Index 64 ends in a space, so an appended name stays apart. Index 65 has no trailing
        ' space.
        EticMain(64) = "Benvenuto "
        EticMain(65) = "Per cortesia, attendi il"
        EticMain(66) = "Numero seriale mancante per errori di connessione con l'inverter" & vbCrLf & vbCrLf & "Verificare la porta di comunicazione"
        ' Indices 67 and 68 both carry a space on each side, so they need no extra spacing when
        ' placed between other pieces.
        EticMain(67) = " meteo "
        EticMain(68) = " in allestimento "
        EticMain(69) = "Mancano files necessari alla esecuzione del programma" & vbCrLf & vbCrLf & "Installare nuovamente il pacchetto FULL"
        EticMain(70) = "volte"
        ' NumeroVersione is captured at call time, as in EticMain(60).
        EticMain(71) = "Benvenuti su Mivobex " & NumeroVersione & " "
        EticMain(72) = "... attendere il caricamento dei dati ..."
        ' Indices 73 and 77 form a pair, "non disponibile" and "disponibile". Keep them matched in
        ' a translation.
        EticMain(73) = "non disponibile"
        EticMain(74) = "INVERTER NON TROVATO SU USB"
        EticMain(75) = "Non esiste codifica del comando "
        EticMain(76) = "FrameWork 3.5 o superiore non installato - Mivobex verrà chiuso"
        EticMain(77) = "disponibile"
        ' Indices 78 to 83 come in three pairs: loss, restore and present. Each pair gives the
        ' local network first and then the internet, so for example 80 is internet loss and 81 is
        ' its restore.
        EticMain(78) = "Mancanza connessione rete locale"
        EticMain(79) = "Rete locale ripristinata"
        EticMain(80) = "Mancanza connessione internet"
        EticMain(81) = "Rete internet ripristinata"
        EticMain(82) = "Rete locale presente"
        EticMain(83) = "Rete internet presente"
        ' Indices 85 to 88 are four separate sentences of one notice. Only index 86 ends in a
        ' space, so joining 85, 87 and 88 to their neighbours needs added spacing or line breaks.
        EticMain(84) = "NTP SERVER NON CONFIGURATO"
        EticMain(85) = "I grafici potrebbero contenere informazioni inesatte a causa della mancata sincronizzazione dell'orario del tuo computer."
        EticMain(86) = "Si consiglia VIVAMENTE, quindi, di configurare l'aggiornamento automatico dell'orologio con un server NTP. "
        EticMain(87) = "Cliccando SI puoi avere maggiori informazioni e istruzioni su come configurare l'aggiornamento automatico."
        EticMain(88) = "Cliccando NO Mivobex continuerà a funzionare ma con possibili errori nei grafici."
        EticMain(89) = "E' disponibile MIVOBEX"
        EticMain(90) = "Collegarsi a LuciForum per informazioni e download"
        ' Indices 91, 92 and 94 are peak labels. Index 94 is the plural heading, and 91 and 92 are
        ' the volt and watt forms.
        EticMain(91) = "Picco Volt"
        EticMain(92) = "Picco Watt"
        EticMain(93) = "Impossibile leggere la versione del main firmware " & vbCrLf & vbCrLf & "Controllare la comunicazione pc-inverter"
        EticMain(94) = "Picchi"
        EticMain(95) = "NON CONSENTITO"

        ' Index 97 ends in vbCrLf, so text appended after it begins on a new line. Index 98 places
        ' its closing question after a blank line.
        EticMain(96) = "Mivobex funziona solo su Windows 10"
        EticMain(97) = "non e' piu' supportato dal 14 gennaio 2020." & vbCrLf & "Questo pc è a rischio attacchi e bugs." & vbCrLf
        EticMain(98) = "Dal 1° SETTEMBRE 2020 Mivobex funzionara' solo su Windows 10." & vbCrLf & vbCrLf & "Per ora, e fino a tale data, intendi continuare lo stesso ?"
        EticMain(99) = "MISTO"
        ' InverterCloud is captured at call time, like the other joined values.
        EticMain(100) = "Numero cloud : " & InverterCloud
        EticMain(101) = "Forum"



        '----------------------------------------------------------------------
        '-------------------------------------------------------------------
        'LINGUAGGIO PAGINA SETUP
        EticSetup(1) = "  L'eventuale nuova configurazione avrà effetto al riavvio di Mivobex" & vbCrLf
        ' Appends a second line to index 1. Because index 1 is set by plain assignment on the line
        ' above, calling this sub again rebuilds the text instead of adding to it. Both lines
        ' begin with spaces.
        EticSetup(1) = EticSetup(1) & " e occorrerà qualche secondo per l'aggiormento della grafica in MAIN"

        EticSetup(2) = "Aggiornamento del setup"
        ' Indices 3 to 11 are padded with a space on each side, while 12 is not. Keep each slot's
        ' padding in a translation, as with the titles at 34 to 43.
        EticSetup(3) = " Autorun "
        EticSetup(4) = " Mancanza Rete "
        EticSetup(5) = " Lampeggio Errori "
        EticSetup(6) = " Posizione Form "
        EticSetup(7) = " Fine tuning "
        EticSetup(8) = " Qty Batterie "
        EticSetup(9) = " Colori Grafici Statistiche "
        EticSetup(10) = " Registrazione dati in memoria "
        EticSetup(11) = " Lingua "
        EticSetup(12) = "Nome sul web"

        EticSetup(13) = " Etichetta "
        ' Ends in a space, so a count appended directly stays separate from "ogni".
        EticSetup(14) = "Avviso ogni "
        EticSetup(15) = "Errori"
        EticSetup(16) = "Memorizza"

        EticSetup(17) = "Picco Batterie"
        EticSetup(18) = "Picco Temperatura"
        EticSetup(19) = "Picco Pannelli"
        EticSetup(20) = "Produzione"
        EticSetup(21) = "Consumo ENEL"
        EticSetup(22) = "Consumo BATTERIA"
        EticSetup(23) = "Consumo SOLE"
        EticSetup(24) = "Scrivi in uscita"
        EticSetup(25) = "Parametri FLAG"

        EticSetup(26) = "Riporto i colori ai valori di default ?"
        ' The limit 999 appears only as text here.
        EticSetup(27) = "Il massimo consentito è 999"
        EticSetup(28) = "Numero di errori per far lampeggiare la relativa icona"
        EticSetup(29) = "File database non aggiornato"
        EticSetup(30) = "Numero Inverter presenti"

        EticSetup(31) = "Si ricorda che per il corretto funzionamemto della soglia C" & vbCrLf & "occorre abilitare il POP nel menù orologio"
        ' Index 32 is the capitalised form of " Soglia C " at index 34, and index 37 adds "Ampere"
        ' to it. All three slots are written separately.
        EticSetup(32) = "SOGLIA C"
        EticSetup(33) = "Evidenziata"
        EticSetup(34) = " Soglia C "

        EticSetup(35) = " Comunicazione "
        EticSetup(36) = " Nome Gestore Energia "
        EticSetup(37) = " Ampere Soglia C "
        EticSetup(38) = " Decimali Volt Hertz "

        EticSetup(39) = " RIAB IoT "

        EticSetup(40) = " Volt Inverter "

        EticSetup(41) = " porta graph "
        EticSetup(42) = " nome regolatori "
        EticSetup(43) = " DATA GENERALE DB "

        EticSetup(44) = "Seriale"

        ' Indices 45 and 47 are two grammatical genders of "enabled", and index 51 is "disabled".
        ' EticEGO(2) and (3) hold the same two texts as 47 and 51.
        EticSetup(45) = "Abilitata"
        EticSetup(46) = "Min"
        EticSetup(47) = "Abilitato"
        EticSetup(48) = "Primo record disponibile"
        EticSetup(49) = "Data personalizzata"
        ' The vbCrLf splits this short heading over two lines. Indices 59 and 79 do the same.
        EticSetup(50) = "Notifiche" & vbCrLf & "ALLARMI"
        EticSetup(51) = "Disabilitato"
        EticSetup(52) = "Colore"

        EticSetup(53) = "Avvia Mivobex all'apertura di Windows"
        EticSetup(54) = "Avvia le chiamate verso l'inverter all'apertura di Mivobex"
        EticSetup(55) = "Affinchè le modifiche abbiano effetto occorre riavviare MIVOBEX"

        EticSetup(56) = "Visione Grafico Dinamico"
        EticSetup(57) = "Addizione Conteggi Totali"
        EticSetup(58) = "Mivobex ha bisogno di essere eseguito come Amministratore" & vbCrLf & "Maggiori info sul forum o su www.solarmonitor.example -> FAQ"

        EticSetup(59) = "TIPO DI" & vbCrLf & "IMPIANTO"
        EticSetup(60) = "Scadenza"
        EticSetup(61) = "UTENTE VIP"
        EticSetup(62) = "NON DISPONIBILE"
        EticSetup(63) = "SOTTOSCRIZIONE"
        EticSetup(64) = "Isteresi"
        EticSetup(65) = "Rinnovo"
        ' Indices 66 to 70 number the pages 1 to 5, so page n is at 65 + n. For example, page 3 is
        ' index 68.
        EticSetup(66) = "PAGINA 1"
        EticSetup(67) = "PAGINA 2"
        EticSetup(68) = "PAGINA 3"
        EticSetup(69) = "PAGINA 4"
        EticSetup(70) = "PAGINA 5"
        ' Indices 71 to 79 are section titles. Indices 63 and 77 both read "SOTTOSCRIZIONE" but
        ' are separate slots, so each must be edited on its own.
        EticSetup(71) = "START"
        EticSetup(72) = "ALLARMI - ERRORI"
        EticSetup(73) = "CONTROLLI"
        EticSetup(74) = "METEO"
        EticSetup(75) = "IOT"
        EticSetup(76) = "DATABASE"
        EticSetup(77) = "SOTTOSCRIZIONE"
        EticSetup(78) = "BATTERIE LITIO"
        EticSetup(79) = "EQUALIZZAZIONE" & vbCrLf & "BATTERIE"


        '----------------------------------------------------------------------
        '-------------------------------------------------------------------
        'LINGUAGGIO PAGINA PARAMETRI
        EticParam(1) = "Priorità carica Batteria"
        EticParam(2) = "Priorità Alimentazione"
        EticParam(3) = "Tipo di Carico"
        EticParam(4) = "Tipo di Batteria"

        ' Both labels break after "Ritorno" with vbCrLf, giving two-line captions. Index 31 uses
        ' the same kind of split.
        EticParam(5) = "Ritorno" & vbCrLf & "ad Enel"
        EticParam(6) = "Ritorno" & vbCrLf & "a Batteria"
        EticParam(7) = "Distacco totale Batteria"

        EticParam(8) = "Volt Carica MASSIMA"
        EticParam(9) = "Volt Carica MANTENIMENTO"
        EticParam(10) = "Max corrente di carica AC"
        EticParam(11) = "Max corrente di carica TOT"
        EticParam(12) = "BILANCIAMENTO Pannelli - Batteria"
        ' Indices 13 to 18 and 38 start with a space, unlike the other captions in this table.
        ' Keep that space when translating.
        EticParam(13) = " CICALINO"
        EticParam(14) = " BYPASS SU SOVRACCARICO"
        EticParam(15) = " AVVISO MANCANZA di RETE"
        EticParam(16) = " RESTART DOPO SURRISCALDAMENTO"
        EticParam(17) = " RESTART DOPO SOVRACCARICO"
        EticParam(18) = " REGISTRAZIONE ERRORI dei GUASTI"

        ' The second line here starts with a space, so this caption differs from EticSetup(25),
        ' which holds the same words on one line.
        EticParam(19) = "Parametri" & vbCrLf & " FLAG"

        ' These are three option texts at 20 to 22, followed by three at 23 to 25 and two at 26
        ' and 27. Each group is a run of adjacent indices.
        EticParam(20) = "ACIDO LIBERO"
        EticParam(21) = "PERSONALIZZATA"
        EticParam(22) = "ELETTRODOMESTICI"

        EticParam(23) = "Precedenza UTILITY"
        EticParam(24) = "Precedenza SOLARE"
        EticParam(25) = "Precedenza SBU"

        EticParam(26) = "SOLARE + UTILITY"
        EticParam(27) = "Esclusivamente SOLARE"
        ' Index 28 starts with a space. Indices 32 and 33 surround a number: EticParam(32) & 5 &
        ' EticParam(33) gives " .... attendere 5 secondi .... ".
        EticParam(28) = " Attendere ..."

        EticParam(29) = "Parametri Volt e Ampere"
        EticParam(30) = "Errore di Comunicazione"
        EticParam(31) = "Parametri" & vbCrLf & "VOLT"
        EticParam(32) = " .... attendere "
        EticParam(33) = " secondi .... "
        ' Indices 34 and 35 go together. The first marks a field as read only and the second
        ' points to the timer menu; index 35 is padded on both sides.
        EticParam(34) = "SOLA LETTURA"
        EticParam(35) = " Utilizzare il MENU TIMER per modificarne il valore "

        EticParam(36) = "Scegli"
        EticParam(37) = "Orario di Controllo"

        EticParam(38) = " LUCE DISPLAY"

        ' The first line assigns and the next two append with +=. Calling this sub again therefore
        ' rebuilds the help text instead of lengthening it.
        EticParam(39) = " OFF - il regolatore produrrà solo l'energia occorrente per la ricarica della batteria" & vbCrLf
        EticParam(39) += " ON - il regolatore produrrà quanto necessita alla carica più cio che serve ad alimentare i carichi di casa, sole e pannelli permettendo " & vbCrLf
        EticParam(39) += " VALORE CONSIGLIATO ===> ON "


        '----------------------------------------------------------------------
        '-------------------------------------------------------------------
        'LINGUAGGIO PAGINA EXIT
        EticExit(1) = "REGISTRATI"
        ' Index 2 starts without a space, so a count placed before it has to supply the gap.
        EticExit(2) = "di dati in memoria"
        EticExit(3) = "Grazie per aver utilizzato"
        EticExit(4) = "... attendere la chiusura del programma ..."



        '----------------------------------------------------------------------
        '-------------------------------------------------------------------
        'LINGUAGGIO PAGINA GRAFICO GIORNALIERO
        EticGiorno(1) = "Grafico consumo giornaliero"
        ' Ends in a space, so an appended date stays apart from "del".
        EticGiorno(2) = "Consumi del "
        ' Same text as EticSottoscrizione(15), but each is a separate slot.
        EticGiorno(3) = "Esci"



        '----------------------------------------------------------------------
        '-------------------------------------------------------------------
        'LINGUAGGIO PAGINA HELP
        EticHelp(1) = "Help INTERNO"
        EticHelp(2) = "Ricarica pagina"
        EticHelp(3) = "Quit"

        '----------------------------------------------------------------------
        '-------------------------------------------------------------------
        'LINGUAGGIO PAGINA LOG
        EticLog(1) = "Log errori e registrazioni"
        ' Indices 3 to 8 come in pairs: an overall label and its "today" form, for example 5
        ' "Errori" and 6 "Errori di oggi". Index 9 has only the today form.
        EticLog(2) = "Cancella LOG"
        EticLog(3) = "Registrazioni"
        EticLog(4) = "Registrazioni di oggi"
        EticLog(5) = "Errori"
        EticLog(6) = "Errori di oggi"
        EticLog(7) = "Allarmi"
        EticLog(8) = "Allarmi di oggi"
        EticLog(9) = "Mail di oggi"

        ' The '|' separates seven column titles, NUM through ALTRE INFO. If this is split on '|',
        ' a translation must keep seven fields in the same order.
        EticLog(10) = "NUM|GIORNO|ORA|SEZIONE|TIPO|MESSAGGIO|ALTRE INFO"
        EticLog(11) = "Non ci sono dati relativi alla query richiesta"

        EticLog(12) = "Log registrazione eventi"

        EticLog(13) = ""
        ' Every appended piece ends in vbCrLf except the last. The double vbCrLf before the
        ' question leaves a blank line above it.
        EticLog(13) = EticLog(13) & "ATTENZIONE !!!" & vbCrLf
        EticLog(13) = EticLog(13) & "Questa operazione cancellerà tutti i records" & vbCrLf
        EticLog(13) = EticLog(13) & "relativi alle registrazioni finora effettuate" & vbCrLf & vbCrLf
        EticLog(13) = EticLog(13) & "DESIDERI CONTINUARE ?"

        EticLog(14) = "CANCELLAZIONE LOG"

        EticLog(15) = ""
        ' Same four-line layout as index 13, with a blank line before the closing question.
        EticLog(15) = EticLog(15) & "Prima della cancellazione verrà comunque" & vbCrLf
        EticLog(15) = EticLog(15) & "effettuata una copia del file originale" & vbCrLf
        EticLog(15) = EticLog(15) & "Sei ancora in tempo per cancellare l'operazione ed uscire" & vbCrLf & vbCrLf
        EticLog(15) = EticLog(15) & "DESIDEREI USCIRE DA QUESTA ROUTINE ?"

        ' Both strings end in an apostrophe preceded by spaces. Text appended to either one starts
        ' right after the apostrophe, with no gap.
        EticLog(16) = "copiato   '"
        EticLog(17) = "  in   '"
        EticLog(18) = "cancellazione records effettuata"

        EticLog(19) = "Normale"
        EticLog(20) = "Esteso"

        '----------------------------------------------------------------------
        '-------------------------------------------------------------------
        'LINGUAGGIO PAGINA ALLARMI - ERRORI

        If SP24_Presente = 1 Then
            ' Index 0 is written only in the SP24 layout.
            EticAllarme(0) = "Danno al FV"
            ' This branch is taken only when SP24_Presente is exactly 1; any other value uses the
            ' Else layout. Here the index matches the number in the text, so index 9 reads "a9 -
            ' Temperatura". Index 13 and indices 24 to 30 hold reserved placeholders instead.
            EticAllarme(1) = "a1 - Guasto Inverter"
            EticAllarme(2) = "a2 - Bus Over"
            EticAllarme(3) = "a3 - Bus Under"
            EticAllarme(4) = "a4 - Bus Errore Software"
            EticAllarme(5) = "a5 - Linea 220 assente"
            EticAllarme(6) = "a6 - Cortocircuito FV"
            EticAllarme(7) = "a7 - Volt inverter BASSI"
            EticAllarme(8) = "a8 - Volt inverter ALTI"
            EticAllarme(9) = "a9 - Temperatura"
            EticAllarme(10) = "a10 - Ventola bloccata"
            EticAllarme(11) = "a11 - Volt batteria ALTI"
            EticAllarme(12) = "a12 - Volt batteria BASSI"
            EticAllarme(13) = "RESERVED ERROR "
            EticAllarme(14) = "a14 - Arresto batteria"
            EticAllarme(15) = "a15 - Depotenziamento batteria"
            EticAllarme(16) = "a16 - Sovraccarico"
            EticAllarme(17) = "a17 - Guasto Eprom"
            ' Index 18 keeps the "a18" code but adds "Err" in front. Indices 19 to 23 carry no
            ' code prefix.
            EticAllarme(18) = "Err a18 - Sovracorrente Inverter"
            EticAllarme(19) = "Errore Soft Inverter"     'Err19 – Guasto SoftInverter Mivobex in errore da 6.10
            EticAllarme(20) = "Errore SelfTest"      'Err20 – Guasto SelfTest Mivobex in errore da 6.10
            EticAllarme(21) = "OP DC Voltage Over"    'Err21 –OPDC VoltageOver – Tensione inverter troppo alta solo releverLCDlanguage=EN Mivobex in errore da 6.10
            EticAllarme(22) = "Batteria aperta"      'Err22 – Bat. aperta   – collegamento batteriatroppo alto in un releverLCDlanguage=EN Mivobex in errore da 6.10
            EticAllarme(23) = "Errore Sensore Corrente"     'Err23 –Current Sensor Failed
            ' Each reserved placeholder from 24 to 30 names its own index. Index 32 is also
            ' reserved in this layout.
            EticAllarme(24) = "24 reserved"
            EticAllarme(25) = "25 reserved"
            EticAllarme(26) = "26 reserved"
            EticAllarme(27) = "27 reserved"
            EticAllarme(28) = "28 reserved"
            EticAllarme(29) = "29 reserved"
            EticAllarme(30) = "30 reserved"
            ' Indices 31 and 33 carry their own number as text, while 34 and 35 carry none.
            EticAllarme(31) = "31 - Batteria poco carica"
            EticAllarme(32) = "32 reserved SP24"
            EticAllarme(33) = "33 - FV poco produttivo"
            EticAllarme(34) = "Tensione alta durante il soft-start del BUS"
            EticAllarme(35) = "Equalizzazione batteria"


            ' Indices 50 to 55 carry the same texts in both layouts. Change them at the matching
            ' lines of the Else branch too, or the label will differ by model.
            EticAllarme(50) = "Bypass Normale"
            EticAllarme(51) = "Bypass SOGLIA C"
            EticAllarme(52) = "Bulk-Float"
            EticAllarme(53) = "Connessione Lucicloud"

            EticAllarme(54) = "Batteria   <"
            EticAllarme(55) = "Allarme BMV"


        Else
            ' This layout starts at index 1 and skips 14, 16, 22 to 24 and 39 to 49. Those slots
            ' are not cleared, so they keep whatever they held before. That includes text from the
            ' SP24 layout if it ran earlier.
            EticAllarme(1) = "Allarmi e Guasti"       'Err00 – Sconosciuto
            ' The same condition text sits one index higher here than in the SP24 layout. "Guasto
            ' Inverter" is at 1 there and 2 here, "Temperatura" at 9 and 10, and "Sovraccarico" at
            ' 16 and 17. Reading a fixed index therefore gives a different text per layout.
            EticAllarme(2) = "Guasto Inverter"      'Err01 – Inverter guasto
            EticAllarme(3) = "Bus Over"       'Err02 – Bus over  - troppa tensione
            EticAllarme(4) = "Bus Under"       'Err03 – Bus under – poca tensione
            EticAllarme(5) = "Bus Errore Software"       'Err04 - SoftBusError
            EticAllarme(6) = "Linea 220 assente"       'Err05 - Line fail  – nessuna tensione x inverter
            EticAllarme(7) = "Cortocircuito FV"       'Err06 – Guasto OPV o cortocircuito in regolatore
            EticAllarme(8) = "Volt inverter BASSI"      'Err07 – Tensione inverter troppo bassa solo releverLCDlanguage=EN
            EticAllarme(9) = "Volt inverter ALTI"      'Err08 – Tensione inverter troppo alta solo relever
            EticAllarme(10) = "Temperatura"       'Err09 – temp troppo alta in inverter o nei regolatori
            EticAllarme(11) = "Ventola bloccata"       'Err10 – fan lock fanno guasto alle ventole releverLCDlanguage=EN
            EticAllarme(12) = "Volt batteria ALTI"      'Err11 – Batteria ALTA - (forse la batteria è collegata e carica)
            EticAllarme(13) = "Volt batteria BASSI"      'Err12 – Batteria BASSA   contatore partenze in release LCD language=EN Mivobex in errore da 6.10
            EticAllarme(15) = "Arresto batteria"       'Err15 – Battery Shutdown   –   batteria NON collegata
            EticAllarme(17) = "Sovraccarico"       'overload inverter
            EticAllarme(18) = "Guasto Eprom"
            EticAllarme(19) = "Sovracorrente Inverter"
            EticAllarme(20) = "Soft Inverter fallito"
            EticAllarme(21) = "SelfTest fallito"
            ' Indices 25 and 26 get real texts only in this layout; in the SP24 layout they hold
            ' reserved placeholders.
            EticAllarme(25) = "Cortocircuito batteria"
            EticAllarme(26) = "Limite corrente"      'err26 – Limite di corrente superate

            ' There are three groups of four, one per MPPT unit. Group k starts at 23 + 4k, so
            ' group 1 is 27 to 30, group 2 is 31 to 34 and group 3 is 35 to 38. Each group lists
            ' high PV volts, overload fault, overload warning and low battery volts in that order.
            EticAllarme(27) = "FV 1 Volt ALTI"      'Err27 – troppa tensione inverter
            EticAllarme(28) = "MPPT 1 - Guasto Sovraccarico"
            EticAllarme(29) = "MPPT 1 - Avviso Sovraccarico"
            EticAllarme(30) = "Volt batterie bassi per ricarica 1"
            EticAllarme(31) = "FV 2  Volt ALTI"    'Err31 – troppa tensione inverter
            EticAllarme(32) = "MPPT 2 - Guasto Sovraccarico"
            EticAllarme(33) = "MPPT 2 - Avviso Sovraccarico"
            EticAllarme(34) = "Volt batterie bassi per ricarica 2"
            EticAllarme(35) = "FV 3  Volt ALTI"      'Err35 – troppa tensione inverter release LCD language=EN
            EticAllarme(36) = "MPPT 3 - Guasto Sovraccarico"
            EticAllarme(37) = "MPPT 3 - Avviso Sovraccarico"
            EticAllarme(38) = "Volt batterie bassi per ricarica 3"

            ' Mirror of the block in the SP24 branch; keep both identical.
            EticAllarme(50) = "Bypass Normale"
            EticAllarme(51) = "Bypass SOGLIA C"
            EticAllarme(52) = "Bulk-Float"
            EticAllarme(53) = "Connessione Lucicloud"
            EticAllarme(54) = "Batteria   <"
            EticAllarme(55) = "Allarme BMV"


        End If

        '----------------------------------------------------------------------
        '-------------------------------------------------------------------
        'LINGUAGGIO PAGINA NOTIFICHE
        EticNotifiche(1) = "Configurazione Notifiche"
        ' Both test notices put the second sentence on its own line with one vbCrLf.
        EticNotifiche(2) = "Test MAIL inviato" & vbCrLf & "Se tutto è andato a buon fine riceverai una mail di conferma"
        EticNotifiche(3) = "Test NOTIFICA PUSH inviato" & vbCrLf & "Se tutto è andato a buon fine riceverai una notifica push di conferma"
        ' Body of the test mail. InverterOwner and NumeroVersione are joined in now and stay fixed
        ' after this call.
        EticNotifiche(10) = "Salve " & InverterOwner & " !!" & vbCrLf & vbCrLf
        EticNotifiche(10) = EticNotifiche(10) & "Se ricevi questa comunicazione significa che la "
        EticNotifiche(10) = EticNotifiche(10) & "configurazione dei parametri MAIL è stata effettuata in modo corretto." & vbCrLf & vbCrLf
        EticNotifiche(10) = EticNotifiche(10) & "Buon lavoro con MIVOBEX " & NumeroVersione

        ' Body of the push test. It matches EticNotifiche(10) except that "MIVOBEX" starts on its
        ' own line here.
        EticNotifiche(11) = "Salve " & InverterOwner & " !!" & vbCrLf & vbCrLf
        EticNotifiche(11) = EticNotifiche(11) & "Se ricevi questa comunicazione significa che la "
        EticNotifiche(11) = EticNotifiche(11) & "configurazione dei parametri NOTIFICHE PUSH è stata effettuata in modo corretto." & vbCrLf & vbCrLf
        EticNotifiche(11) = EticNotifiche(11) & "Buon lavoro con" & vbCrLf & "MIVOBEX " & NumeroVersione

        EticNotifiche(12) = "Lampeggia per tutta la durata"
        EticNotifiche(13) = "Invio e-mail"
        EticNotifiche(14) = "Invio Luciapp"

        EticNotifiche(15) = "Test"
        EticNotifiche(16) = "Notifiche da inviare"
        ' The limits exist here only as text. Changing the accepted range means editing this
        ' string and the next one.
        EticNotifiche(17) = "Il valore deve essere compreso tra 40 e 59.9 volt"
        EticNotifiche(18) = "Il valore deve essere compreso tra 20 e 29.9 volt"

        ' This text names alarm 54, the slot both layouts fill with "Batteria   <". Moving that
        ' slot means editing this message as well.
        EticNotifiche(19) = "Errore allarme 54 - Soglia batteria"

        EticNotifiche(20) = "L'indirizzo e-mail NON può essere quello di default"

        '----------------------------------------------------------------------
        '-------------------------------------------------------------------
        'LINGUAGGIO PAGINA OROLOGIO
        EticOrologio(1) = "Orologio"
        ' Indices 2 and 14 both head POP sections, and 5 and 15 both head PCP sections, each with
        ' different wording. All four are padded on both sides and edited separately.
        EticOrologio(2) = " Configurazione per l'alimentazione dei carichi - POP "
        EticOrologio(3) = "Situazione Attuale"
        ' Indices 4, 6 and 7 are the enabled states. Indices 6 and 7 are the long forms matching
        ' the S and CS codes at 12 and 13.
        EticOrologio(4) = "Abilitato"
        EticOrologio(5) = " Configurazione per il tipo di carica delle batterie - PCP "
        EticOrologio(6) = "Abilitato SEMPRE"
        EticOrologio(7) = "Abilitato con SOGLIA"
        EticOrologio(8) = "Il valore MAX deve essere superiore al valore MIN"
        EticOrologio(9) = "Il valore MIN deve essere inferiore al valore MAX"
        ' Same text as EticSetup(31); edit both together.
        EticOrologio(10) = "Si ricorda che per il corretto funzionamemto della soglia C" & vbCrLf & "occorre abilitare il POP nel menù orologio"
        EticOrologio(11) = "Questa casella non può essere modificata" & vbCrLf & "E' utilizzata dall'utility PCP per la ricarica"

        ' These short forms are spelled out by EticOrologio(16) and (17). Keep the letters the
        ' same in all four places.
        EticOrologio(12) = "S"
        EticOrologio(13) = "CS"

        EticOrologio(14) = " Configurazione per la gestione dei carichi in uscita - POP "
        EticOrologio(15) = " Configurazione per la gestione della carica delle batterie - PCP "
        EticOrologio(16) = " S  = Sempre"
        EticOrologio(17) = " CS = Con Soglia"
        EticOrologio(18) = "Volt batteria attuali"
        EticOrologio(19) = "Volt soglia"

        ' Indices 20 to 22 describe three ways of supplying the loads, and 23 to 26 describe four
        ' ways of charging the batteries. All seven start with a space.
        EticOrologio(20) = " I carichi solo alimentati di giorno dall'inverter, di notte da ENEL (funzione crepuscolare) "
        EticOrologio(21) = " I carichi solo alimentati in priorità dal sole, poi dalla batteria, infine da ENEL "
        EticOrologio(22) = " I carichi sono alimentati esclusivamente da ENEL "

        EticOrologio(23) = " Carica delle batterie col sole quando c'è il sole - Carica con ENEL quando non c'è il sole "
        EticOrologio(24) = " Carica delle batterie sempre con ENEL. Se però c'è sole, carica - in contemporanea - con ENEL e con sole"
        EticOrologio(25) = " Carica delle batterie esclusivamente col sole "
        EticOrologio(26) = " Carica delle batterie esclusivamente con ENEL "





        '----------------------------------------------------------------------
        '-------------------------------------------------------------------
        'LINGUAGGIO PAGINA PRODUZIONE E CONSUMO
        '----------------------------------------------------------------------

        EticProcon(1) = "Produzione e Consumo"
        ' Index 3 "Generale" and index 10 "Generale " differ only by the trailing space, so they
        ' are not interchangeable when text is joined after them.
        EticProcon(2) = "Produzione"
        EticProcon(3) = "Generale"
        EticProcon(4) = "Consumo"
        EticProcon(5) = "Giornaliero"
        EticProcon(6) = "Parziale "
        ' This is padded on both sides: 3 & EticProcon(7) & 10 gives "3 di 10".
        EticProcon(7) = " di "
        EticProcon(8) = "Totali GENERALI"
        ' Ends in a space, so an appended date stays separate.
        EticProcon(9) = "dal "
        EticProcon(10) = "Generale "
        ' Indices 11 and 12 repeat EticProconTot(36) and (37). Indices 26 and 38 in that table
        ' both read "Resa". All of these are separate slots.
        EticProcon(11) = "Barili"
        EticProcon(12) = "Alberi"
        EticProcon(13) = "Wh"

        EticProconTot(1) = " Totali Generali Produzione e Consumo"
        ' Index 2 and index 21 share the same prefix with five inner spaces, and index 2 adds "da
        ' " at the end. With index 22 between two dates, EticProconTot(2) & start &
        ' EticProconTot(22) & end reads as a from-to range.
        EticProconTot(2) = "Totali Generali     da "
        EticProconTot(3) = "CONSUMO GENERALE"
        EticProconTot(4) = "CONSUMO INVERTER"
        EticProconTot(5) = "PRODUZIONE"
        EticProconTot(6) = "GESTORE"
        EticProconTot(7) = "BATTERIA"
        EticProconTot(8) = "SOLE"
        EticProconTot(9) = " Scala "
        EticProconTot(10) = "Chiudi"

        EticProconTot(11) = "Intervallo delle date"
        EticProconTot(12) = "Data INIZIO"
        EticProconTot(13) = "Data FINE"
        EticProconTot(14) = "Conferma"

        ' Indices 15 to 17 are range titles, and 28 to 30 are their short forms. Indices 32 and 31
        ' are the same pair for today.
        EticProconTot(15) = "Totali di IERI"
        EticProconTot(16) = "Totali ULTIMA SETTIMANA"
        EticProconTot(17) = "Totali ULTIMO MESE"
        ' Leading space only, so it attaches after a date or title.
        EticProconTot(18) = " ad oggi"

        ' The message asks for an end date later than the start date. Index 20 is a matching short
        ' title.
        EticProconTot(19) = "La data di fine intervallo deve essere maggiore di quella di inizio"
        EticProconTot(20) = "DATE ERRATE"

        EticProconTot(21) = "Totali Generali     "
        EticProconTot(22) = " a "

        EticProconTot(23) = " Totali Generali di oggi   "
        ' Starts with two spaces and ends with one, so an appended date follows "il" with one
        ' space.
        EticProconTot(24) = "  La prima data disponibile è il "

        EticProconTot(25) = "Calcolo TOTALI"
        EticProconTot(26) = "Resa"
        EticProconTot(27) = "Perdita"
        EticProconTot(28) = "Ieri"
        EticProconTot(29) = "Ultima settimana"
        EticProconTot(30) = "Ultimo mese"
        EticProconTot(31) = "Oggi"

        EticProconTot(32) = "Totali di OGGI"

        EticProconTot(33) = "RICARICA DA RETE"
        EticProconTot(34) = "Totali DA INIZIO DATABASE"
        EticProconTot(35) = "Totali MESE IN CORSO"
        EticProconTot(36) = "Barili"
        EticProconTot(37) = "Alberi"
        EticProconTot(38) = "Resa"


        '----------------------------------------------------------------------
        '-------------------------------------------------------------------
        'LINGUAGGIO PAGINA TOOL
        '----------------------------------------------------------------------

        EticTool(1) = " Comando Diretto "
        ' Indices 1 and 2 are padded with a space on each side, as group titles elsewhere in this
        ' sub are.
        EticTool(2) = " Comando Preimpostato "
        EticTool(3) = "INVIA"

        EticTool(4) = "Impossibile aprire la COM"

        EticTool(5) = "LOG COPIATO in clipboard"
        ' The first two appended lines end in vbCrLf and the third does not, giving a three-line
        ' warning.
        EticTool(6) = ""
        EticTool(6) = EticTool(6) & "... ATTENZIONE ... " & vbCrLf
        EticTool(6) = EticTool(6) & "La visione di questa  finestra blocca  l'acquisizione dei dati  per i GRAFICI" & vbCrLf
        EticTool(6) = EticTool(6) & "Appena finita di utilizzare, chiudere questa opzione e rientrare al MAIN menu"
        EticTool(7) = "Clipboard vuoto"
        EticTool(8) = "PULISCI"


        '----------------------------------------------------------------------
        '-------------------------------------------------------------------
        'LINGUAGGIO PAGINA STATISTICA
        '----------------------------------------------------------------------
        EticStat(1) = "Statistiche"
        EticStat(2) = "ATTENDERE - Caricamento dati ..."
        EticStat(3) = "Giorno del mese in corso"
        EticStat(4) = "Mese dell'anno in corso"
        EticStat(5) = " Legenda "
        EticStat(6) = "PICCO Mensile"
        EticStat(7) = "Mensile"
        EticStat(8) = "Giornaliero"
        EticStat(9) = "Giornaliero BATTERIE"
        EticStat(10) = "Mensile TEMPERATURA"
        EticStat(11) = "Mensile PICCO PANNELLI"
        EticStat(12) = "Scegli il mese"
        EticStat(13) = "Scegli il giorno"

        ' Indices 14 to 18, 27, 41 and 43 are chart title prefixes. Each has three leading spaces,
        ' then the title, a dash and trailing space, so an appended date or month follows the
        ' dash.
        EticStat(14) = "   PICCO TEMPERATURA - "
        EticStat(15) = "   PICCO PANNELLI - "
        EticStat(16) = "   PICCO PRODUZIONE E CONSUMO - "
        EticStat(17) = "   QMOD MENSILE - "
        EticStat(18) = "   VOLT BATTERIA  -  "

        ' Weekday initials run from Monday at 19 to Sunday at 25. Indices 20 and 21 are both "M",
        ' so look these labels up by index, never by text.
        EticStat(19) = "L"
        EticStat(20) = "M"
        EticStat(21) = "M"
        EticStat(22) = "G"
        EticStat(23) = "V"
        EticStat(24) = "S"
        EticStat(25) = "D"

        EticStat(26) = "RESA Annuale"

        EticStat(27) = "   PICCO RESA - "

        ' Month abbreviations sit at 27 plus the month number. For example, March (3) is at 30 and
        ' December (12) at 39.
        EticStat(28) = "GEN"
        EticStat(29) = "FEB"
        EticStat(30) = "MAR"
        EticStat(31) = "APR"
        EticStat(32) = "MAG"
        EticStat(33) = "GIU"
        EticStat(34) = "LUG"
        EticStat(35) = "AGO"
        EticStat(36) = "SET"
        EticStat(37) = "OTT"
        EticStat(38) = "NOV"
        EticStat(39) = "DIC"

        ' Starts with two spaces and ends with one, so an appended period name follows "al" with a
        ' space.
        EticStat(40) = "  Non ci sono dati relativi al "
        EticStat(41) = "   PRODUZIONE  -  "

        EticStat(42) = "PRODUZIONE Giornaliera"
        EticStat(43) = "   PRODUZIONE 3 REGOLATORI -  "


        ' Index 44 ends in a space. Index 45 ends in "porta ", so an appended port number is
        ' separated from it by one space.
        EticStat(44) = "web server non avviato "
        EticStat(45) = "web server avviato : porta "

        EticStat(46) = "Gestione Carichi"

        EticStat(47) = "Settimanale"

        EticStat(48) = "GRAFICO"
        EticStat(49) = "Tipo di grafico"
        EticStat(50) = "Periodo"


        '----------------------------------------------------------------------
        '-------------------------------------------------------------------
        'LINGUAGGIO PAGINA MSGBOX
        '----------------------------------------------------------------------
        EticMsgBox(1) = "SI"
        ' Indices 1 to 3 are button captions, and 1 and 2 are the yes/no pair.
        EticMsgBox(2) = "NO"
        EticMsgBox(3) = "OK"

        '----------------------------------------------------------------------
        '-------------------------------------------------------------------
        'LINGUAGGIO PAGINA WEB
        '----------------------------------------------------------------------
        EticWeb(1) = "WEB"
        EticWeb(2) = "MATTINA"
        EticWeb(3) = "POMERIGGIO"
        EticWeb(4) = "TENSIONE"
        EticWeb(5) = "CARICA BATTERIA"
        EticWeb(6) = "TIPO DI CARICA"
        EticWeb(7) = "ATTUALE"
        EticWeb(8) = "PERCENTUALE"
        EticWeb(9) = "DA BATTERIA"
        ' Ends in a space, so an appended folder path stays apart from "in".
        EticWeb(10) = "Immagini errate o mancanti in "
        '----------------------------------------------------------------------
        '-------------------------------------------------------------------
        'LINGUAGGIO PAGINA USB
        '----------------------------------------------------------------------
        EticUSB(1) = "INVERTER NON TROVATO"
        ' Index 1 is a shorter form of EticMain(74), which adds the USB mention. They are separate
        ' slots.
        EticUSB(2) = "Connessione USB"


        '----------------------------------------------------------------------
        '-------------------------------------------------------------------
        'LINGUAGGIO PAGINA IOT
        '----------------------------------------------------------------------
        EticIOT(1) = "Sezione IoT"
        EticIOT(2) = "Attendere la connessione con la scheda relè"
        EticIOT(3) = "Azione"
        EticIOT(4) = "ON"
        EticIOT(5) = "OFF"
        EticIOT(6) = "Stato"
        EticIOT(7) = "Abilitato"
        EticIOT(8) = "Scelta"
        ' The leading number is part of the displayed option, not the array index. EticIOT(9)
        ' shows "1." and EticIOT(37) shows "99.".
        EticIOT(9) = "1. Surplus"
        EticIOT(10) = "2. Crepuscolare"
        EticIOT(11) = "Controllo MANUALE"
        EticIOT(12) = "Rete"
        EticIOT(13) = " DISABILITATO "
        ' Indices 14 to 17 are the full source names, and 30 to 33 are their short forms in the
        ' same order. For example, 15 "BATTERIA" pairs with 31 "BATT", and 17 pairs with 33
        ' "OVER".
        EticIOT(14) = "ENEL"
        EticIOT(15) = "BATTERIA"
        EticIOT(16) = "SOLE"
        EticIOT(17) = "SOVRACCARICO"

        ' Indices 18 to 21 are the four LED colour labels, next to the "4 singoli" option at 25.
        ' Index 26 is the single RGB alternative.
        EticIOT(18) = "Led  ROSSO"
        EticIOT(19) = "Led  VERDE"
        EticIOT(20) = "Led  GIALLO"
        EticIOT(21) = "Led  BIANCO"
        ' Both captions break over three lines with vbCrLf and end in "a" with no trailing space.
        ' A value joined after them needs its own gap.
        EticIOT(22) = "Comando OFF con" & vbCrLf & "ASSORBIMENTO da BATTERIA" & vbCrLf & "superiore a"
        EticIOT(23) = "Comando ON con " & vbCrLf & "TENSIONE PANNELLI" & vbCrLf & "inferiore a"
        EticIOT(24) = "Tipo di LED"
        EticIOT(25) = "4 singoli"
        EticIOT(26) = "1 RGB"
        EticIOT(27) = "Watt Soglia"
        EticIOT(28) = "Setup Device"
        ' The displayed option numbers do not follow index order. Options 1 and 2 are at 9 and 10,
        ' 3 at 29, 4 and 5 at 35 and 36, 6 and 7 at 43 and 44, 8 and 9 at 57 and 58, and 10 at 70.
        EticIOT(29) = "3. Temperatura INVERTER"
        EticIOT(30) = "ENEL"
        EticIOT(31) = "BATT"
        EticIOT(32) = "SOLE"
        EticIOT(33) = "OVER"
        EticIOT(34) = "TEST di CONNESSIONE"
        EticIOT(35) = "4. Bulk / Float"
        EticIOT(36) = "5. 220 / 0"
        EticIOT(37) = "99. -- non usato --"
        EticIOT(38) = " Temperatura INVERTER "

        ' Indices 39 to 42 form the external fan block: two thresholds and the degree unit.
        ' Indices 51 to 53 repeat the idea with shorter texts.
        EticIOT(39) = "VENTOLA ESTERNA"
        EticIOT(40) = "Comando ON se superiore a"
        EticIOT(41) = "Comando OFF se inferiore a"
        EticIOT(42) = "gradi"

        EticIOT(43) = "6. Linea / Bat-Sol"
        EticIOT(44) = "7. POP rosso"
        EticIOT(45) = "Rete non disponibile - Il menu IoT verrà disabilitato"
        EticIOT(46) = "Isteresi"
        EticIOT(47) = "ASSORBIMENTO da BATTERIA"

        ' In this block OFF goes with "superiore" and ON with "inferiore". The fan block at 52 and
        ' 53 reverses that pairing.
        EticIOT(48) = "OFF se superiore a"
        EticIOT(49) = " CREPUSCOLARE "
        EticIOT(50) = "ON se inferiore a"

        EticIOT(51) = "VENTOLA"
        EticIOT(52) = "OFF se inferiore a"
        EticIOT(53) = "ON se superiore a"

        EticIOT(54) = "Connessione fallita"
        EticIOT(55) = "Connesso"

        EticIOT(56) = " Temperatura TEMPRUM "
        EticIOT(57) = "8. Temperatura TEMPRUM"
        EticIOT(58) = "9. Surplus senza soglia"
        EticIOT(59) = ""
        ' Indices 60 and 61 are the from and to words for a time slot.
        EticIOT(60) = "dalle"
        EticIOT(61) = "alle"
        EticIOT(62) = "bassa lum"
        EticIOT(63) = "Rotazione"
        ' Indices 64 to 67 are padded on both sides, and 67 ends with two spaces.
        EticIOT(64) = " sempre OFF "
        EticIOT(65) = " sempre ON "
        EticIOT(66) = " ON solo a display spento "
        EticIOT(67) = " surplus senza float  "
        EticIOT(68) = "produzione pannelli"
        ' Same words as index 53 but with a trailing space, so the two slots are not
        ' interchangeable when text is joined after them.
        EticIOT(69) = "ON se superiore a "
        EticIOT(70) = "10. ON a tempo su assorbimento"

        '----------------------------------------------------------------------
        '-------------------------------------------------------------------
        'LINGUAGGIO PAGINA MESSAGGI GENERICI
        '----------------------------------------------------------------------
        EticMess(1) = "... Attendere ..."


        '----------------------------------------------------------------------
        '-------------------------------------------------------------------
        'LINGUAGGIO PAGINA BACKUP
        '----------------------------------------------------------------------
        EticBackup(1) = "Disco"
        EticBackup(2) = "Percorso Completo del Backup"
        EticBackup(3) = "Files MDB"
        EticBackup(4) = " Nuova Cartella "
        EticBackup(5) = "Crea"
        EticBackup(6) = " Backup Abilitato"
        EticBackup(7) = "Esegui Backup Manuale"
        ' The double vbCrLf leaves a blank line before the second sentence, which is appended on
        ' the next line. Because this line assigns rather than appends, repeated calls rebuild the
        ' text.
        EticBackup(8) = "  Percorso di backup inesistente" & vbCrLf & vbCrLf
        EticBackup(8) = EticBackup(8) & "  Sceglierne uno nuovo"
        EticBackup(9) = "Vuoi creare una nuova cartella ?"
        EticBackup(10) = "Salva"
        ' The backup time exists here only as text.
        EticBackup(11) = " Il Backup automatico avviene giornalmente alle ore 00:00 "
        EticBackup(12) = "... Backup fallito ..."
        EticBackup(13) = "... Backup effettuato ..."
        ' Ends in a space, so an appended file name stays apart.
        EticBackup(14) = "Copia di "

        '----------------------------------------------------------------------
        '-------------------------------------------------------------------
        'LINGUAGGIO PAGINA INFO
        '----------------------------------------------------------------------
        EticInfo(1) = "Risoluzione insufficiente - Minimo 1024 X 768 "
        EticInfo(2) = "Marchio Registrato"
        EticInfo(3) = "Info Sistema"
        EticInfo(4) = "Sistema Operativo"
        EticInfo(5) = "Numero Tecnico SO"
        EticInfo(6) = "Memoria"


        '----------------------------------------------------------------------
        '-------------------------------------------------------------------
        'LINGUAGGIO PAGINA GRAFICI DINAMICI 
        '----------------------------------------------------------------------
        EticGraDin(1) = "Grafici Dinamici"

        '----------------------------------------------------------------------
        '-------------------------------------------------------------------
        'LINGUAGGIO PAGINA PARAMETRI IMPIANTO
        '----------------------------------------------------------------------
        EticImpianto(1) = "Tipo di Impianto"
        EticImpianto(2) = "Marca e modello dell'inverter"
        EticImpianto(3) = "Totale dei Watt di produzione pannelli"
        EticImpianto(4) = "Quantità delle batterie per banco"
        EticImpianto(5) = "Totale degli Ampere/h delle batterie"
        EticImpianto(6) = "Valore espresso in C10"
        EticImpianto(7) = "Sono consentiti solo numeri"
        EticImpianto(8) = "Quantità dei banchi"


        '-------------------------------------------------------------------
        'LINGUAGGIO PAGINA EQUALIZZAZIONE

        EticEQ(1) = "Equalizzazione"
        ' The text allows 0 to 900 in steps of 5. EticEQ(3) is the notice for rounding down, so
        ' 733 would become 730.
        EticEQ(2) = "Sono consentite solo 3 cifre tra 0 e 900 - passo 5"
        EticEQ(3) = "Effettuato arrotondamendo per difetto a"
        ' Indices 4 to 10 are not written; numbering resumes at 11.
        EticEQ(11) = "Attivazione Temporizzata"
        EticEQ(12) = "Tempo di attivazione"
        EticEQ(13) = "Intervallo di attivazione"
        EticEQ(14) = "Max Corrente di carica"
        EticEQ(15) = "Giorni rimanenti"
        EticEQ(16) = "Tensione equalizzazione"
        EticEQ(17) = "Tempo assorbimento"
        EticEQ(18) = "TimeOut equalizzazione"
        EticEQ(19) = "Attivazione Immediata"
        EticEQ(20) = "parametri"
        EticEQ(21) = "gestione EQ"
        EticEQ(22) = "Tempo prox eq"


        '----------------------------------------------------------------------
        '-------------------------------------------------------------------
        'LINGUAGGIO PAGINA BMV

        EticBMV(17) = "Generale"
        ' Writing in this table starts at index 17, so indices 1 to 16 keep whatever they held
        ' before. Indices 18 and 46 are the discharge and charge labels.
        EticBMV(18) = "Scarica"
        EticBMV(19) = "allarmi - TENSIONE"
        EticBMV(20) = "Allarmi - Situazione"

        ' Indices 22 and 49 name the second and first battery bank, and index 50 names their
        ' difference.
        EticBMV(21) = "Tensione batteria"
        EticBMV(22) = "Secondo Banco"
        EticBMV(23) = "Corrente"
        EticBMV(24) = "Energia consumata"
        EticBMV(25) = "Stato di carica"
        EticBMV(26) = "Time to go"
        EticBMV(27) = "Scarica più profonda"
        EticBMV(28) = "Ultima scarica"
        EticBMV(29) = "Ultima scarica media"
        EticBMV(30) = "Num cicli di carica"
        EticBMV(31) = "Num di scarica completa"
        EticBMV(32) = "Ah consumati"
        EticBMV(33) = "Picco Min Batteria"
        EticBMV(34) = "Picco Max batteria"
        EticBMV(35) = "Tempo da ult. carica"
        EticBMV(36) = "Num sincronizzazioni"

        ' Indices 37 to 40 are alarm counts. Indices 39 and 40 end in "a" without a space, so an
        ' appended value must bring its own gap.
        EticBMV(37) = "Num allarmi batt bass"
        EticBMV(38) = "Num allarmi batt alta"
        EticBMV(39) = "Num allarmi batt bassa a"
        EticBMV(40) = "Num allarmi batt alta a"
        EticBMV(41) = "Min volt batteria"
        EticBMV(42) = "Max volt batteria"

        EticBMV(43) = "Allarme"

        EticBMV(44) = "Relè"
        EticBMV(45) = "GEMINUS - Punto Medio"

        EticBMV(46) = "Carica"
        EticBMV(47) = "ENERGIA"
        EticBMV(48) = "TENSIONE"
        EticBMV(49) = "Primo Banco"
        EticBMV(50) = "Differenza"

        EticBMV(51) = "Potenza istantanea"
        EticBMV(52) = "Autonomia"

        EticBMV(53) = "Numeri"
        EticBMV(54) = "Grafica"

        EticBMV(55) = "gg"
        EticBMV(56) = "su"

        EticBMV(57) = " Clicca qui per vedere la SCHEDA TECNICA del BMV-702 "

        EticBMV(58) = "g:h"
        EticBMV(59) = "g"
        EticBMV(60) = "h:m"
        EticBMV(61) = "g:h:m"


        '----------------------------------------------------------------------
        '-------------------------------------------------------------------
        'LINGUAGGIO PAGINA FOR SOTTOSCRIZIONE
        '----------------------------------------------------------------------
        EticSottoscrizione(1) = "Rinnovo Sottoscrizione"
        EticSottoscrizione(2) = "Costo Mensile"
        EticSottoscrizione(3) = "Scadenza Attuale"
        EticSottoscrizione(4) = "Scadenza dopo Rinnovo"
        EticSottoscrizione(5) = "Costo TOTALE"
        EticSottoscrizione(6) = "Ho letto l'informativa sulla sottoscrizione"
        EticSottoscrizione(7) = "Informativa"
        ' Ends in "con" with no space, as index 14 does. Text that follows must bring its own gap.
        EticSottoscrizione(8) = "Leggi l'informativa e poi paga con"
        ' The double vbCrLf leaves a blank line between the two sentences. Index 13 instead uses
        ' single line breaks to make three lines.
        EticSottoscrizione(9) = "Non ora" & vbCrLf & vbCrLf & "Rinnoverò in un altro momento"
        EticSottoscrizione(10) = "Mesi di Rinnovo"
        EticSottoscrizione(11) = "Tieni acceso"
        EticSottoscrizione(12) = "Ti bastano pochi click"
        EticSottoscrizione(13) = "Scegli il numero dei mesi," & vbCrLf & "leggi l'informativa e poi" & vbCrLf & "clicca sul logo PayPal"
        EticSottoscrizione(14) = "Paga con"
        EticSottoscrizione(15) = "Esci"
        ' Indices 16 to 18 are three stages of the same notice: nearly over, one day left, and
        ' ended.
        EticSottoscrizione(16) = "Sottoscrizione quasi terminata"
        EticSottoscrizione(17) = "Un giorno al termine della sottoscrizione"
        EticSottoscrizione(18) = "Sottoscrizione terminata"
        EticSottoscrizione(19) = "Clicca qui per rinnovare"
        EticSottoscrizione(20) = "Costo Annuale con SCONTO"
        EticSottoscrizione(21) = "SCONTO ANNUALE"

        '----------------------------------------------------------------------
        '-------------------------------------------------------------------
        'LINGUAGGIO FORM BANNER


        EticBannerRD(1) = "informazione"

        '----------------------------------------------------------------------
        '-------------------------------------------------------------------
        'LINGUAGGIO form eGO


        EticEGO(1) = "Impostazioni"
        ' Same texts as EticSetup(47) and (51), kept in separate slots.
        EticEGO(2) = "Abilitato"
        EticEGO(3) = "Disabilitato"
        EticEGO(4) = "Ritardo in partenza"
        EticEGO(5) = "slot orario disab"


        '----------------------------------------------------------------------
        '-------------------------------------------------------------------
        'LINGUAGGIO form parallelo

        EticParallel(1) = "PARALLELO"

        '----------------------------------------------------------------------
        '-------------------------------------------------------------------
        'LINGUAGGIO form litio

        EticLitio(1) = "BMS Litio"

        '----------------------------------------------------------------------
        '-------------------------------------------------------------------
        'LINGUAGGIO sl 

        EticOrologioSlot(1) = "Orologio Slot"


    End Sub

End Module
