' Fills a set of module-level label arrays with interface text, mostly Romanian, in one pass. Each
' array holds the strings for one screen or area, such as the main page, setup, parameters, log,
' alarms, timers, statistics, IoT, backup and battery monitor, and each string sits at a fixed
' integer index. The single routine here only assigns values and declares nothing, so every array
' it writes must already exist with an upper bound at least as high as the largest index used for
' it. A few strings embed the current values of variables such as the version number, owner name,
' cloud number or default-difference count. Those values are copied into the text when the routine
' runs.
Partial Module Language

    ' ===================================================================================
    '   LANGUAGE ROM
    ' ===================================================================================
    Public Sub LINGUAGGIO_ROM()

        ' -------------------------------------------------------------------
        'LANGUAGE PAGINA MAIN
        ' -------------------------------------------------------------------

        EticMain(1) = "A > Float"
        ' Indices start at 1 throughout the routine, and slot 0 of every array is never written. A
        ' loop that starts at 0 would therefore meet whatever that slot held before the call.
        ' EticMain needs an upper bound of at least 101, or the last assignment throws
        ' IndexOutOfRangeException.
        EticMain(2) = "A > Max"
        EticMain(3) = "Amp in Baterii"
        EticMain(4) = "Capacitate %"
        EticMain(5) = "Wati in Baterii"
        ' The leading and trailing spaces are part of the stored value. Anything built by
        ' concatenating this label gets its spacing from here, so trimming the literal would make
        ' it run into neighbouring text.
        EticMain(6) = " Baterii "

        EticMain(7) = " Panouri "
        EticMain(8) = " Consum in timp real "
        EticMain(9) = "INCARCARE"

        EticMain(10) = " Temperatura "
        EticMain(11) = "Contor"
        EticMain(12) = "Timer"
        EticMain(13) = "Status"

        EticMain(14) = "Comanda"
        EticMain(15) = "Monitor inversor MPP-SOLAR 4048 "
        EticMain(16) = "Mivobex va porni in"
        EticMain(17) = "Apasa aici pentru a opri"
        EticMain(18) = "... va rog asteptati ... "

        EticMain(19) = "DATELE SE INCARCA"
        EticMain(20) = "Visite"
        EticMain(21) = "Port "
        EticMain(22) = " Situatii "

        ' Slots 23 and 24 hold the singular and plural forms of the same unit, and slot 25 holds a
        ' third unit. The leading space lets a count be written directly in front: 5 followed by
        ' slot 24 gives "5 secunde".
        EticMain(23) = " secunda"
        EticMain(24) = " secunde"
        EticMain(25) = " minute "
        EticMain(26) = " Urmatoarea inregistrare de date : "

        EticMain(27) = "nici un port disponibil"
        EticMain(28) = "SOLAR"
        ' Slots 29 and 30 are shaped to wrap a number. "Au fost " & 3 & " erori consecutive."
        ' gives "Au fost 3 erori consecutive.", because the space sits at the end of the first
        ' part and at the start of the second.
        EticMain(29) = "Au fost "
        EticMain(30) = " erori consecutive."
        EticMain(31) = "Renuntati ?"

        ' The text ends with "n. " and a trailing space, so a number appended after it stays
        ' separated from the abbreviation.
        EticMain(32) = "Data RX - Eroare n. "
        EticMain(33) = "GRESIT : "
        EticMain(34) = " caractere"

        ' Slots 35 to 37 carry trailing space padding that is part of the value. The amount of
        ' padding differs between the three, so their total lengths are not equal.
        EticMain(35) = "RETEA        "
        EticMain(36) = "BATERII     "
        EticMain(37) = "SOLAR       "

        EticMain(38) = "SCHIMBAT"
        EticMain(39) = "NEVALID"

        EticMain(40) = "Retea "
        EticMain(41) = "Linie Date : "
        EticMain(42) = "Eroare "

        EticMain(43) = "Informatii de la invertor "
        EticMain(44) = "MIVOBEX - NOTIFICARE ALARMA "
        EticMain(45) = " de la "
        EticMain(46) = "Cod "

        EticMain(47) = "Reset "
        EticMain(48) = "MIVOBEX - AVERTISMENT RESETARE "


        EticMain(49) = " NECODAT"
        EticMain(50) = "SCRIE_"
        EticMain(51) = "Fisier "
        EticMain(52) = "creat"
        EticMain(53) = "Sa aveti o munca frumoasa cu "
        EticMain(54) = " NU s-a creat"
        EticMain(55) = "Va rog contactati autorul"

        ' Two consecutive vbCrLf values put a blank line between the two sentences when the text
        ' is shown across several lines.
        EticMain(56) = "Nu se poate conecta cu invertorul" & vbCrLf & vbCrLf & "Va rog verificati portul COM"
        EticMain(57) = "Eroare SCT - MIVOBEX versiune neactuala - Va rog contactati autorul"
        ' Slot 58 is reset to an empty string before the appends below. Without this reset, a
        ' second call of the routine would append the same two lines again onto the text left by
        ' the first call.
        EticMain(58) = ""
        EticMain(58) &= "Apasand OK, se va afisa SETUP MENU" & vbCrLf
        EticMain(58) &= "pentru a seta portul serial sau USB in comunicarea cu invertorul" & vbCrLf
        EticMain(59) = "PRIMA INSTALARE"
        ' NumeroVersione is read once, at this point. The stored text keeps that value even if the
        ' variable changes later, until the routine runs again. The string ends with a trailing
        ' space, so anything appended stays a separate word.
        EticMain(60) = "Va rog contactati autorul" & vbCrLf & vbCrLf & "Versiunea " & NumeroVersione & " a MIVOBEX" & vbCrLf & "nu suporta firmware-ul "
        EticMain(61) = "Fisierul DEMO lipseste " & vbCrLf & "Va rog contactati autorul"

        ' ValoreDefaultDifferente is converted and spliced in when this line runs. A later change
        ' to that variable does not reach this label until LINGUAGGIO_ROM is called again, so the
        ' variable must be set before the call.
        EticMain(62) = " Parametrii de configurare sunt diferiti de valorile standard : " & ValoreDefaultDifferente & " "

        EticMain(63) = "Eroare PIDC - Nu aveti permisiunea de a folosi acest soft - Va rog contactati autorul"
        EticMain(64) = "Bine ai venit "
        EticMain(65) = "Va rog asteptati"
        ' The message is split into two parts by a blank line, made from a double vbCrLf. The
        ' second part repeats the port check hint used in slot 56.
        EticMain(66) = "Numarul de serie lipseste din cauza imposibilitatii de conectare cu invertorul" & vbCrLf & vbCrLf & "Va rog verificati portul COM"
        EticMain(67) = " vreme "
        EticMain(68) = " se lucreaza "
        EticMain(69) = "Unele fisiere lipsesc" & vbCrLf & vbCrLf & "Instaleaza din nou intregul program"
        EticMain(70) = "timpi"

        ' The version number is baked into the greeting at call time, just like slot 60. Both
        ' labels go stale together if the version variable changes after this routine has run.
        EticMain(71) = "Bine ai venit in Mivobex " & NumeroVersione & " "
        EticMain(72) = "... te rog asteapta, datele se incarca ..."
        EticMain(73) = "indisponibil"
        EticMain(74) = "INVERTORUL NU A FOST GASIT PE PORTUL USB"
        EticMain(75) = "Codarea comenzii nu este disponibila"
        EticMain(76) = "FrameWork 3.5 sau superioara nu este instalata - Mivobex se va inchide"
        EticMain(77) = "available"

        EticMain(78) = "Missing local Network"
        EticMain(79) = "Resuming local Network"
        EticMain(80) = "Missing internet"
        EticMain(81) = "Resuming internet"

        EticMain(82) = "Local Newtork available"
        EticMain(83) = "Internet available"

        EticMain(84) = "NTP SERVER NON CONFIGURED"
        EticMain(85) = "Charts may contain non exact information due to the lack of clock synchronization of your computer."
        EticMain(86) = "Therefore, it is highly recommended to configure automatic clock updating with an NTP server. "
        EticMain(87) = "By clicking YES you can get more information and instructions on how to configure the automatic update."
        EticMain(88) = "By clicking NO Mivobex will continue to work but with possible errors in the graphs."

        EticMain(89) = "Is available MIVOBEX"
        EticMain(90) = "Connect to LuciForum for information and download"

        EticMain(91) = "Volt Peak"
        EticMain(92) = "Watt Peak"
        EticMain(93) = "Main firmware version reading impossible " & vbCrLf & vbCrLf & "Check communication from pc to inverter"

        EticMain(94) = "Peaks"

        EticMain(95) = "NOT ALLOWED"

        EticMain(96) = "Mivobex only runs on Windows 10"
        ' The expression continues onto the next source line after the trailing &. The whole
        ' two-sentence value therefore goes into slot 97 and ends with a final vbCrLf.
        EticMain(97) = "Since January 14, 2020, Microsoft will no longer provide security updates or support for PCs with Windows 7" & vbCrLf &
                       "So, if you continue to use Windows 7, your PC will still work, but it may become more vulnerable to security risks." & vbCrLf
        EticMain(98) = "Starting from September 1st 2020, Mivobex will run only on Windows 10." & vbCrLf & vbCrLf & "Would you like to continue?"

        EticMain(99) = "MIXED"


        ' InverterCloud is concatenated once, here. If it is empty or not yet set when the routine
        ' runs, the label holds only the prefix text until the routine runs again.
        EticMain(100) = "Cloud number: " & InverterCloud

        EticMain(101) = "Forum"

        ' -------------------------------------------------------------------
        'LANGUAGE PAGINA SETUP
        ' -------------------------------------------------------------------

        EticSetup(1) = "  Noua configuratie va fi disponibila la urmatorul start al Mivobex." & vbCrLf
        ' This append adds a second line to slot 1, whose first part was assigned on the line
        ' above and ends in vbCrLf. The plain assignment must come first, otherwise the append
        ' would extend whatever slot 1 held before the call.
        EticSetup(1) &= " Graficul principal necesita cateva secunde pentru reinprospatare"

        EticSetup(2) = "Setup se updateaza"
        EticSetup(3) = " Autorun "
        EticSetup(4) = " Linie pierduta "
        EticSetup(5) = " Clipeste eroare "
        EticSetup(6) = " De la pozitie "
        EticSetup(7) = " fin consum "
        EticSetup(8) = " Cantitate baterii "
        EticSetup(9) = " Culoare grafic "
        EticSetup(10) = " Inregistrare RAM Data "
        EticSetup(11) = " Limba "
        EticSetup(12) = "Nume utilizator"
        EticSetup(13) = "Eticheta"
        EticSetup(14) = "Avertisment la fiecare"
        EticSetup(15) = "Numar de erori pentru pictorama intermitenta"
        EticSetup(16) = "Salveaza"

        EticSetup(17) = "Varf baterii"
        EticSetup(18) = "Varf temperatura"
        EticSetup(19) = "Varf" & vbCrLf & "panouri"

        EticSetup(20) = "Iesire"
        EticSetup(21) = "RETEA folosita"
        EticSetup(22) = "BATERII folosite"
        EticSetup(23) = "SOLAR folosite"

        EticSetup(24) = "Scrie inainte de a parasi"
        EticSetup(25) = "Flag Parametrii"

        EticSetup(26) = "Vreti sa resetai culorile la cele default ?"

        ' The number in this message is display text only. Nothing in this routine checks or
        ' limits a value; any check that matches it has to keep the same number.
        EticSetup(27) = "Max acceptat este 999"

        EticSetup(28) = "Numar de setat pentru clipire pictograma"

        EticSetup(29) = "baza de date neactuala"
        EticSetup(30) = "Numar de invertoare"

        ' The vbCrLf inside the literal breaks the warning onto two lines. The leading space on
        ' the second part indents it slightly under the first.
        EticSetup(31) = "Ia aminte ca pentru o buna functionare a pragului C" & vbCrLf & " trebuie sa activezi POP in meniul timer"
        EticSetup(32) = "PRAG C"

        EticSetup(33) = "Evidentiata"

        EticSetup(34) = " Prag C "
        EticSetup(35) = " Comunicare "
        EticSetup(36) = " Furnizor energie "

        EticSetup(37) = " Prag C Amperi "
        EticSetup(38) = " Volti Hertzi Decimale "
        EticSetup(39) = " IoT Reset "

        EticSetup(40) = " Volti invertor "
        EticSetup(41) = " port grafice "
        EticSetup(42) = " nume incarcator "

        EticSetup(43) = " db general date "

        EticSetup(44) = "Com port"
        EticSetup(45) = "Activare"
        EticSetup(46) = "Min"

        EticSetup(47) = "Activat"
        EticSetup(48) = "Prima inregistrare disponibila"

        EticSetup(49) = "Data individuala"
        ' Slot 50 is a two-line label built with vbCrLf, in the same style as slots 19 and 79.
        EticSetup(50) = "notificare" & vbCrLf & "ALARMA"

        EticSetup(51) = "Neactivat"
        EticSetup(52) = "Culoare"

        EticSetup(53) = "Run Mivobex at Windows startup"
        EticSetup(54) = "Run calls to inverter at Mivobex startup"
        EticSetup(55) = "Configuration is changed. Please restart MIVOBEX"
        EticSetup(56) = "Dynamic Chart View"
        EticSetup(57) = "Total Counter Addition"
        EticSetup(58) = "Mivobex needs to be run as Administrator" & vbCrLf & "Infos on forum or www.solarmonitor.example -> FAQ"
        EticSetup(59) = "System"
        EticSetup(60) = "Expiry"
        EticSetup(61) = "VIP USER"
        EticSetup(62) = "NOT AVAILABLE"
        EticSetup(63) = "SUBSCRIPTION"

        EticSetup(64) = "Hysteresis"
        EticSetup(65) = "Renewal"
        ' Slots 66 to 70 hold consecutive page captions, so page n sits at index 65 + n. For
        ' example, page 3 sits at 68.
        EticSetup(66) = "PAGE 1"
        EticSetup(67) = "PAGE 2"
        EticSetup(68) = "PAGE 3"
        EticSetup(69) = "PAGE 4"
        EticSetup(70) = "PAGE 5"
        EticSetup(71) = "START"
        EticSetup(72) = "ALARMS - ERRORS"
        EticSetup(73) = "CONTROLS"
        EticSetup(74) = "WEATHER"
        EticSetup(75) = "IOT"
        EticSetup(76) = "DATABASE"
        EticSetup(77) = "SUBSCRIPTION"

        EticSetup(78) = "LITIUM BATTERY"

        ' EticSetup is written up to index 79, which sets the minimum upper bound its array needs.
        EticSetup(79) = "BATTERY" & vbCrLf & "EQ"

        ' -------------------------------------------------------------------
        'LANGUAGE PAGINA PARAMETRI
        ' -------------------------------------------------------------------
        EticParam(1) = "Prioritatea sursei de incarcare"
        ' EticParam slots 1 to 18 hold the parameter captions in one unbroken run. Several of the
        ' later captions keep a leading space as part of their value.
        EticParam(2) = "Prioritatea sursei de iesire"
        EticParam(3) = "Domeniul voltajului de intrare"
        EticParam(4) = "Tipul bateriilor"
        EticParam(5) = "Voltaj re-incarcare baterii"
        EticParam(6) = "Voltaj re-descarcare baterii"
        EticParam(7) = "Voltaj baterii sub limita"
        EticParam(8) = "Voltaj incarcare baterii in MASA"
        EticParam(9) = "Voltaj incarcare baterii in INTRETINERE"
        EticParam(10) = "Curent Max de incarcare AC"
        EticParam(11) = "Curent Max de incarcare TOT"
        EticParam(12) = "Balans putere PV"
        EticParam(13) = " BUZZER"
        EticParam(14) = " BYPASS SUPRASARCINA"
        EticParam(15) = "ALARMA INTRERUPERE SURSA PRIMARA"
        EticParam(16) = " RESTARTARE DEPASIRE TEMPERATURA"
        EticParam(17) = " RESTARTARE SUPRASARCINA"
        EticParam(18) = " INREGISTRARE CODURI EROARE"

        ' The same caption words appear in EticSetup(25) on one line. This slot splits them over
        ' two lines with vbCrLf, so the two slots are not interchangeable.
        EticParam(19) = "FLAG" & vbCrLf & "Parametrii"

        EticParam(20) = "INUNDATE"
        EticParam(21) = "PARICULARIZARE"
        EticParam(22) = "ELECTROCASNICE"

        'Sursa incarcare baterii
        EticParam(23) = "RETEA prioritara"
        ' Slots 23 to 27 form one contiguous group of five charging-source choices. Code that
        ' turns a choice position p (1 to 5) into a label would use index 22 + p.
        EticParam(24) = "SOLAR prioritar"
        EticParam(25) = "SBU prioritar"
        EticParam(26) = "SOLAR + RETEA"
        EticParam(27) = "doar SOLAR"

        'traduce parametri - risposta lenta
        EticParam(28) = " Va rog asteptati ..."
        ' Slots 29 and 31 carry similar wording. Slot 31 puts its second word on a new line, while
        ' slot 29 stays on one line.
        EticParam(29) = "Parametrii Volti & Amperi"
        EticParam(30) = "Eroare de comunicare"

        EticParam(31) = "Parametrii" & vbCrLf & "VOLTI AMPERI"
        ' Slots 32 and 33 sit around a count of seconds. Slot 32 ends with a space and slot 33
        ' starts with one, so a number placed between them is spaced on both sides.
        EticParam(32) = " .... va rog asteptati "
        EticParam(33) = " secunde .... "

        EticParam(34) = "DOAR CITIRE"

        EticParam(35) = " Va rog folositi TIMER MENU pentru a seta valori "
        EticParam(36) = "Sel."
        EticParam(37) = "Verifica Timp"

        EticParam(38) = " DISPLAY LIGHT"
        ' The plain assignment on this line starts slot 39 afresh, and the two appends that follow
        ' add the second and third lines. Calling the routine again therefore rebuilds the text
        ' instead of growing it.
        EticParam(39) = " OFF - Inverter will produce only charge battery power" & vbCrLf
        EticParam(39) &= " ON - Inverter will produce charge battery power and power needed for load, if sun is present " & vbCrLf
        EticParam(39) &= " RECOMMENDED VALUE ===> ON "

        ' -------------------------------------------------------------------
        'LANGUAGE PAGINA USCIRE
        ' -------------------------------------------------------------------
        EticExit(1) = "SALVAT"
        ' EticExit needs an upper bound of at least 4.
        EticExit(2) = "din RAM data"
        EticExit(3) = "Multumesc ca folosesti"
        EticExit(4) = "... please wait program end ..."

        ' -------------------------------------------------------------------
        'LANGUAGE PAGINA GRAFCI DINAMICI
        ' -------------------------------------------------------------------
        EticGiorno(1) = "Grafic consum Zilnic"
        ' The label ends with two spaces, which stay part of the value when something is appended
        ' to it.
        EticGiorno(2) = "Consum din  "
        EticGiorno(3) = "Iesire"

        ' -------------------------------------------------------------------
        'LANGUAGE PAGINA HELP
        ' -------------------------------------------------------------------
        EticHelp(1) = "Ajutor INTERN"
        EticHelp(2) = "Reincarcare pagina"
        EticHelp(3) = "Renunt"

        ' -------------------------------------------------------------------
        'LANGUAGE PAGINA LOG
        ' -------------------------------------------------------------------
        EticLog(1) = "Erori si inregistrare JURNAL"
        EticLog(2) = "Stergere JURNAL"
        EticLog(3) = "Inregistrare"
        EticLog(4) = "Inregistrarile de azi"
        EticLog(5) = "Erori"
        EticLog(6) = "Erorile de azi"
        EticLog(7) = "Alarme"
        EticLog(8) = "Alarmele de azi"
        EticLog(9) = "Mailurile de azi"
        ' The header packs seven column titles into one string separated by "|". Splitting it on
        ' that character yields seven parts, with the first holding "NUM" and the last "ALTE
        ' INFORMATII".
        EticLog(10) = "NUM| ZI |ORE|SECTIUNI|TIP|MESAJE|ALTE INFORMATII"
        EticLog(11) = "Nici o data disponibila interogarii"
        EticLog(12) = "Jurnal inregistrare evenimente"
        ' Slot 13 is cleared before its three appends, so repeated runs of the routine produce the
        ' same text. The double vbCrLf leaves an empty line before the closing question.
        EticLog(13) = ""
        EticLog(13) &= "AVERTISMENT !!!" & vbCrLf
        EticLog(13) &= "Toate informatiile salvate pana acum vor fi sterse!" & vbCrLf & vbCrLf
        EticLog(13) &= "VREI SA CONTINUI ?"
        EticLog(14) = "STERGERE JURNAL"
        ' This is the same reset-then-append pattern as slot 13, here with four appended parts.
        ' The question ends without a trailing line break.
        EticLog(15) = ""
        EticLog(15) &= "Inainte de a sterge, o copie a fisierului original" & vbCrLf
        EticLog(15) &= "va fi salvata" & vbCrLf
        EticLog(15) &= "Este inca posibil sa anulezi actiunea si sa iesi" & vbCrLf & vbCrLf
        EticLog(15) &= "VREI SA IESI FARA SA STERGI JURNALUL ?"
        ' Slots 16 and 17 each end with a single quote after padding spaces. Any value placed
        ' after either label is therefore preceded by that quote character.
        EticLog(16) = "copiat   '"
        EticLog(17) = "  la   '"
        EticLog(18) = "Toate inregistrarile au fost sterse"
        EticLog(19) = "Normal"
        EticLog(20) = "Extins"
        ' -------------------------------------------------------------------
        'LANGUAGE PAGINA ALLARMI
        ' -------------------------------------------------------------------
        EticAllarme(1) = "Alarme si Defectiuni"
        ' EticAllarme is filled sparsely. The indices run 1 to 13, then 15, 17 to 21, 25 to 38 and
        ' 50 to 55, and every slot in between is left untouched by this routine.
        EticAllarme(2) = "Defectiune Invertor"
        EticAllarme(3) = "Depasire Bus"
        EticAllarme(4) = "Bus sub minim"
        EticAllarme(5) = "Defectiune Bus Soft"
        EticAllarme(6) = "Defectiune Retea"
        EticAllarme(7) = "OPV in scurt"
        EticAllarme(8) = "Voltaj Invertor prea scazut"
        EticAllarme(9) = "Voltaj Invertor prea mare"
        EticAllarme(10) = "Temperatura prea mare"
        EticAllarme(11) = "Ventilator blocat"
        EticAllarme(12) = "Voltaj Baterii prea mare"
        EticAllarme(13) = "Alarma Baterii scazute"
        ' Index 14 is skipped before this line and index 16 after it. Those slots keep whatever
        ' they held before the call.
        EticAllarme(15) = "Sub limita oprire Baterii"
        EticAllarme(17) = "Suprasarcina"
        EticAllarme(18) = "Defectiune Eeprom"
        EticAllarme(19) = "Depasire curent Invertor"
        EticAllarme(20) = "Defectiune Soft Invertor"
        EticAllarme(21) = "Autotestare nereusita"
        ' The numbering jumps from 21 to 25, leaving 22 to 24 unset.
        EticAllarme(25) = "Bateriile in scurt circuit"
        EticAllarme(26) = "Limita de putere"
        ' Slots 27 to 38 form three blocks of four, one block per PV input. Block n starts at 27 +
        ' 4 × (n − 1). For example, input 2 starts at 31 and input 3 at 35, and each block keeps
        ' the same order: voltage, overload error, overload warning, battery too low.
        EticAllarme(27) = "Voltaj prea mare al PV 1"
        EticAllarme(28) = "Eroare suprasarcina MPPT 1"
        EticAllarme(29) = "Avertisment suprasarcina MPPT 1"
        EticAllarme(30) = "Baterii prea scazute pentru a incarca 1"
        EticAllarme(31) = "Voltaj prea mare al PV 2"
        EticAllarme(32) = "Eroare suprasarcina MPPT 2"
        EticAllarme(33) = "Avertisment suprasarcina MPPT 2"
        EticAllarme(34) = "Baterii prea scazute pentru a incarca 2"
        EticAllarme(35) = "Voltaj prea mare al PV 3"
        EticAllarme(36) = "Eroare suprasarcina MPPT 3"
        EticAllarme(37) = "Avertisment suprasarcina MPPT 3"
        EticAllarme(38) = "Bateriile prea sczute pentru a incarca 3"

        ' The alarm indices jump to 50, so slots 39 to 49 are not written. The array needs an
        ' upper bound of at least 55.
        EticAllarme(50) = "Normal Bypass"
        EticAllarme(51) = "Prag C Bypass"
        EticAllarme(52) = "Vrac-Sustinere"
        EticAllarme(53) = "Lucicloud link"
        EticAllarme(54) = "Baterii   <"
        EticAllarme(55) = "BMV Alarm"

        ' -------------------------------------------------------------------
        'LANGUAGE PAGINA NOTIFICHE
        ' -------------------------------------------------------------------
        EticNotifiche(1) = "Setare notificari"

        ' EticNotifiche fills slots 1 to 3, then continues at 10. Slots 4 to 9 are left untouched.
        EticNotifiche(2) = "Test trimitere Mail" & vbCrLf & "Daca totul functioneaza corect, vei primi un mail de confirmare"
        EticNotifiche(3) = "Test trimitere notificare push" & vbCrLf & "Daca totul functioneaza corect, vei primi o confirmare notificata push"

        ' InverterOwner and NumeroVersione are both copied into the text at call time. If the
        ' owner name is set after this routine has run, the greeting keeps the earlier value.
        EticNotifiche(10) = "Salut " & InverterOwner & " !!" & vbCrLf & vbCrLf & "Daca ai primit acest email, inseamna ca "
        EticNotifiche(10) &= "parametrii MAIL au fost configurati corect." & vbCrLf & vbCrLf
        EticNotifiche(10) &= "Sa ai o munca frumoasa cu MIVOBEX " & NumeroVersione

        ' Slot 11 repeats the opening of slot 10 and differs in its second sentence. Its closing
        ' line also breaks before the product name, which slot 10 keeps on one line.
        EticNotifiche(11) = "Salut " & InverterOwner & " !!" & vbCrLf & vbCrLf & "Daca ai primit acest email, inseamna ca "
        EticNotifiche(11) &= "parametrii notificarilor push au fost corect configurati." & vbCrLf & vbCrLf
        EticNotifiche(11) &= "Sa ai o munca frumoasa cu" & vbCrLf & "MIVOBEX " & NumeroVersione

        EticNotifiche(12) = "Clipire toti timpii de alarma"
        EticNotifiche(13) = "Trimite un e-mail"
        EticNotifiche(14) = "Trimite Luciapp"

        EticNotifiche(15) = "Test"
        EticNotifiche(16) = "Notificari de trimis"

        ' The voltage ranges in slots 17 and 18 exist only as message text. Nothing here enforces
        ' them, so any validation that shows these messages has to keep the same bounds.
        EticNotifiche(17) = "Valoarea trebuie sa fie intre 40 si 59.9 volti"
        EticNotifiche(18) = "Valoarea trebuie sa fie intre 20 si 29.9 volti"

        EticNotifiche(19) = "Alarm 54 Eroare - prag baterii"

        EticNotifiche(20) = "Adresa de mail nu poate fi cea initiala"

        ' -------------------------------------------------------------------
        'LANGUAGE PAGINA OROLOGIO
        ' -------------------------------------------------------------------
        EticOrologio(1) = "Timer"
        EticOrologio(2) = " Setarile prioritatilor de sursa ale iesirilor dispozitivului - POP "
        EticOrologio(3) = " ACUM "
        EticOrologio(4) = "Activat"
        EticOrologio(5) = " Setarile prioritatilor de incarcare ale dispozitivului - PCP "
        EticOrologio(6) = "INTOTDEAUNA activat"
        EticOrologio(7) = "PRAG activat"
        ' Slots 8 and 9 state the same MAX-greater-than-MIN rule from the two sides. Each message
        ' matches whichever of the two fields was edited.
        EticOrologio(8) = "Valoarea MAX trebuie sa fie mai mare decat valoarea MIN"
        EticOrologio(9) = "Valoarea MIN trebuie sa fie mai mica decat valoarea MAX"
        EticOrologio(10) = "Pentru o buna functionare a Pragului C" & vbCrLf & "Setarile POP trebuie sa fie activate"
        EticOrologio(11) = "Aceasta caseta nu poate fi modificata pentru ca este ceruta de PCP la incarcarea bateriilor"
        ' The one-letter codes in slots 12 and 13 are spelled out by the legend strings in slots
        ' 16 and 17. Changing a letter here means changing the matching legend.
        EticOrologio(12) = "I"
        EticOrologio(13) = "P"
        EticOrologio(14) = " Seteaza prioritatea surselor de iesire ale dispozitivului - POP "
        EticOrologio(15) = " Seteaza prioritatea incarcarii dispozitivului - PCP "
        EticOrologio(16) = " I  = INTOTDEAUNA"
        EticOrologio(17) = " P  = Prag"
        EticOrologio(18) = "Voltaj actual al Bateriilor"
        EticOrologio(19) = "PRAG VOLTAJ"

        ' Slots 20 to 22 describe output-source priorities, and slots 23 to 26 describe charging
        ' priorities. Each value keeps its own leading and trailing spaces.
        EticOrologio(20) = " Consumurile sunt sustinute de invertor peste zi si de retea peste noapte, (functie amurg) "
        EticOrologio(21) = " Consumatorii sunt alimentati de soare, apoi de baterii si apoi de retea "
        EticOrologio(22) = " Consumatorii sunt alimentati doar de retea  "
        EticOrologio(23) = " Bateriile se incarca de la soare daca este disponibil - Bateriile se incarca de la retea daca nu este soarele disponibil "
        EticOrologio(24) = " Bateriile se incarca intotdeauna din  retea. Daca este soare disponibil, se vor incarca solar+retea "
        EticOrologio(25) = " Bateriile se incarca doar de la soare "
        EticOrologio(26) = " Bateriile se incarca doar din retea "

        ' -------------------------------------------------------------------
        'LANGUAGE PAGINA PRODUZIONE E CONSUMO
        ' -------------------------------------------------------------------
        EticProcon(1) = "Productie si Consum"
        ' EticProcon is written up to index 13. EticProconTot, which starts below, needs an upper
        ' bound of at least 38.
        EticProcon(2) = "Productie"
        EticProcon(3) = "General"
        EticProcon(4) = "Consum"
        EticProcon(5) = "Zilnic"
        EticProcon(6) = "Partial "
        EticProcon(7) = " tot "
        EticProcon(8) = "Total GENERAL"
        EticProcon(9) = "de la "
        EticProcon(10) = "General "
        EticProcon(11) = "Barili petrol"
        EticProcon(12) = "copaci"
        EticProcon(13) = "Wh"

        ' EticProconTot is a separate array from EticProcon, even though both cover production and
        ' consumption. Their indices do not line up with each other.
        EticProconTot(1) = " Productie si Consum General"
        EticProconTot(2) = "Total General de la   "
        EticProconTot(3) = "CONSUM GENERAL"
        EticProconTot(4) = "CONSUM INVERTOR"
        EticProconTot(5) = "PRODUCTIE"

        EticProconTot(6) = "RETEA"
        EticProconTot(7) = "BATERII"
        EticProconTot(8) = "SOLAR"

        EticProconTot(9) = " Scala "
        EticProconTot(10) = "Iesire"
        EticProconTot(11) = "Interval de date"
        EticProconTot(12) = "data INCEPUT"
        EticProconTot(13) = "data TERMINARE"
        EticProconTot(14) = "Confirma"

        ' Slots 15 to 17 are the long totals captions, and slots 28 to 30 are short forms of the
        ' same three periods. In both groups the periods run in the same order: day, week, month.
        EticProconTot(15) = "total IERI"
        EticProconTot(16) = "total SAPTAMANA TRECUTA"
        EticProconTot(17) = "total LUNA TRECUTA"
        EticProconTot(18) = "   pana azi"

        EticProconTot(19) = "Data terminare trebuie sa fie mai mare decat data de inceput"
        EticProconTot(20) = "DATE GRESITE"
        EticProconTot(21) = " Total General al   "
        EticProconTot(22) = "  la  "
        EticProconTot(23) = " Total General Azi   "

        EticProconTot(24) = "  Prima data disponibila este "
        EticProconTot(25) = "TOTAL numaratoare"

        EticProconTot(26) = "Recoltare"
        EticProconTot(27) = "Pierdere"

        EticProconTot(28) = "Ieri"
        EticProconTot(29) = "Saptamana trecuta"
        EticProconTot(30) = "Luna trecuta"
        EticProconTot(31) = "Azi"

        EticProconTot(32) = "Totalul de AZI"
        EticProconTot(33) = "GRID CHARGE"
        EticProconTot(34) = "BEGIN DATABASE total"
        EticProconTot(35) = "CURRENT MONTH total"
        EticProconTot(36) = "BARRELS"
        EticProconTot(37) = "TREES"
        EticProconTot(38) = "YELD"

        ' -------------------------------------------------------------------
        'LANGUAGE PAGINA TOOL
        ' -------------------------------------------------------------------

        EticTool(1) = " Comanda directa "
        ' EticTool is written up to index 8.
        EticTool(2) = " Comanda presetata "
        EticTool(3) = "TRIMITE"
        EticTool(4) = "Nu se poate deschide portul COM"
        EticTool(5) = "Jurnalul este salvat in clipboard"
        ' Slot 6 starts from an empty string, then gains three appended lines, with line breaks
        ' after the first two only.
        EticTool(6) = ""
        EticTool(6) &= "... AVERTISMENT ... " & vbCrLf
        EticTool(6) &= "Vizualizarea acestei ferestre opreste colectarea in grafice" & vbCrLf
        EticTool(6) &= "Cand ati terminat folosirea acestei optiuni, va rog reveniti la meniul principal"
        EticTool(7) = "Clipboard gol"
        EticTool(8) = "CLEAN"
        ' -------------------------------------------------------------------
        'LANGUAGE PAGINA STATUS
        ' -------------------------------------------------------------------
        EticStat(1) = "Status"
        EticStat(2) = "ASTEPTATI - Datele se incarca ..."
        EticStat(3) = "Ziua lunii curente"
        EticStat(4) = "Luna anului curent"

        EticStat(5) = " Legenda "
        EticStat(6) = "VARFUL lunii"
        EticStat(7) = "Lunar"
        EticStat(8) = "Zilnic"
        EticStat(9) = "BATERII zilnic"
        EticStat(10) = "TEMPERATURA lunara"
        EticStat(11) = "VARFURI lunare"

        EticStat(12) = "Alege luna"
        EticStat(13) = "Alege ziua"

        EticStat(14) = "   VARF TEMPERATURA - "
        EticStat(15) = "   VARF PANOURI - "
        EticStat(16) = "   VARF CONSUM SI PRODUCTIE - "
        EticStat(17) = "   QMOD LUNAR  - "
        EticStat(18) = "   VOLTI BATERII  -  "

        ' Slots 19 to 25 hold seven one-letter weekday initials, Monday first. Slots 20 and 21
        ' both hold "M", so the letter alone does not tell the two days apart; only the index
        ' does.
        EticStat(19) = "L"
        EticStat(20) = "M"
        EticStat(21) = "M"
        EticStat(22) = "J"
        EticStat(23) = "V"
        EticStat(24) = "S"
        EticStat(25) = "D"
        EticStat(26) = "Recolta ANUALA"
        EticStat(27) = "   VARF RECOLTA - "

        ' Twelve month abbreviations fill slots 28 to 39 in calendar order. Month m is found at
        ' index 27 + m; for example, March (3) is at 30 and December (12) at 39.
        EticStat(28) = "IAN"
        EticStat(29) = "FEB"
        EticStat(30) = "MAR"
        EticStat(31) = "APR"
        EticStat(32) = "MAi"
        EticStat(33) = "IUN"
        EticStat(34) = "IUL"
        EticStat(35) = "AUG"
        EticStat(36) = "SEP"
        EticStat(37) = "OCT"
        EticStat(38) = "NOI"
        EticStat(39) = "DEC"

        ' The text ends with a trailing space, so a value appended after it is separated from the
        ' last word.
        EticStat(40) = "  Nu exista date corelate la "
        EticStat(41) = "   PRODUCTIE  -  "

        EticStat(42) = "PRODUCTIE zilnica"
        EticStat(43) = "   PRODUCTIE 3 PV -  "
        EticStat(44) = "web server nepornit "
        EticStat(45) = "web server pornit : port "
        EticStat(46) = "Management incarcare"
        EticStat(47) = "Saptamanal"

        EticStat(48) = "GRAFIC"
        EticStat(49) = "Tip de grafic"
        EticStat(50) = "Perioada"

        ' -------------------------------------------------------------------
        'LANGUAGE PAGINA MESSAGGI BOX
        ' -------------------------------------------------------------------
        EticMsgBox(1) = "DA"
        ' EticMsgBox holds the three button captions at indices 1 to 3.
        EticMsgBox(2) = "NU"
        EticMsgBox(3) = "OK"

        ' -------------------------------------------------------------------
        'LANGUAGE WEB BOX
        ' -------------------------------------------------------------------
        EticWeb(1) = "WEB"
        ' Slots 2 and 3 are the two time-of-day suffixes. EticWeb needs an upper bound of at least
        ' 10.
        EticWeb(2) = "AM"
        EticWeb(3) = "PM"
        EticWeb(4) = "VOLTAJ"
        EticWeb(5) = "INCARCARE BATERII"
        EticWeb(6) = "TIP INCARCARE"
        EticWeb(7) = "ACUM"
        EticWeb(8) = "PROCENTE"
        EticWeb(9) = "DIN BATERII"
        ' The message ends with "in " and a trailing space, so a value appended to it stays
        ' separated.
        EticWeb(10) = "Imagine lipsa sau gresita in "

        ' -------------------------------------------------------------------
        'LANGUAGE USB CONNECTION
        ' -------------------------------------------------------------------
        EticUSB(1) = "INVERTOR NEGASIT"
        ' EticUSB uses two slots.
        EticUSB(2) = "conexie USB"

        ' -------------------------------------------------------------------
        'LANGUAGE IOT
        ' -------------------------------------------------------------------
        EticIOT(1) = "Sectiune IoT"
        EticIOT(2) = "Va rog asteptati conectarea cu placa de relee"

        EticIOT(3) = "Actiune"
        EticIOT(4) = "PORNIT"
        EticIOT(5) = "OPRIT"
        EticIOT(6) = "Status"
        EticIOT(7) = "Activare"
        EticIOT(8) = "Alegere"
        ' The numbers printed inside the option texts do not match their slots. Option 1 is at
        ' slot 9, option 3 at 29, option 4 at 35, option 6 at 43, option 8 at 57, option 10 at 70,
        ' and option 99 at 37. Any lookup by option number has to map to these indices rather than
        ' use the number directly.
        EticIOT(9) = "1. Surplus"
        EticIOT(10) = "2. Amurg"
        EticIOT(11) = "Control MANUAL"
        EticIOT(12) = "Link"
        EticIOT(13) = " DEZACTIVAT "

        EticIOT(14) = "RETEA"
        EticIOT(15) = "BATERII"
        EticIOT(16) = "SOLAR"
        EticIOT(17) = "SUPRASARCINA"

        EticIOT(18) = "LED rosu"
        EticIOT(19) = "LED verde"
        EticIOT(20) = "LED galben"
        EticIOT(21) = "LED alb"

        ' Slots 22 and 23 are three-line captions built with two vbCrLf each. The second line of
        ' each is upper case.
        EticIOT(22) = "OPRIT daca" & vbCrLf & "CONSUMUL DIN BATERII" & vbCrLf & " este mai mare decat"
        EticIOT(23) = "PORNIT daca" & vbCrLf & "VOLTAJUL PANOURILOR" & vbCrLf & "este mai mic decat"

        EticIOT(24) = "tipuri LED"
        ' Slots 25 and 26 are the two choices offered under the caption in slot 24.
        EticIOT(25) = "4 individuale"
        EticIOT(26) = "1 RGB"
        EticIOT(27) = "Prag W"
        EticIOT(28) = "Setare dispozitiv"

        EticIOT(29) = "3. Temperatura INVERTER"
        EticIOT(30) = "RETEA"
        EticIOT(31) = "BAT"
        EticIOT(32) = "SOL"
        EticIOT(33) = "SUPR"
        EticIOT(34) = "TEST CONEXIUNE"
        EticIOT(35) = "4. Bulk / Float"
        EticIOT(36) = "5. 220 / 0"
        EticIOT(37) = "99. -- nefolosit --"

        EticIOT(38) = " Temperatura INVERTER"
        EticIOT(39) = "VENTILATOR EXTERN"
        EticIOT(40) = "PORNIT daca este mai mare decat"
        EticIOT(41) = "OPRIT daca este mai mic decat"
        EticIOT(42) = "grade"
        EticIOT(43) = "6. Retea / Bat-Sol"
        EticIOT(44) = "7. Red POP"

        ' EticIOT is written up to index 70, which sets the minimum upper bound for its array.
        EticIOT(45) = "Retea indisponibila - meniul IoT va fi dezactivat"

        EticIOT(46) = "Histeresis"
        EticIOT(47) = "CONSUM BATERII"
        EticIOT(48) = "OFF daca este peste"
        EticIOT(49) = " AMURG "

        ' Slots 48, 50, 52 and 53 form two switching-rule pairs. The ON and OFF wording is
        ' reversed between the first rule and the fan rule.
        EticIOT(50) = "ON daca este sub"
        EticIOT(51) = "VENTILATOR"
        EticIOT(52) = "OFF daca este sub"
        EticIOT(53) = "ON daca este peste"

        EticIOT(54) = "Nu se poate conecta"
        EticIOT(55) = "Conectat"

        EticIOT(56) = " Temperature TEMPRUM "
        EticIOT(57) = "8. TemperaturE TEMPRUM"
        EticIOT(58) = "9. Surplus w/o treshold"
        EticIOT(59) = ""
        EticIOT(60) = "from"
        EticIOT(61) = "to"
        EticIOT(62) = "low bright"
        EticIOT(63) = "Rotation"
        EticIOT(64) = " always OFF "
        EticIOT(65) = " always ON "
        EticIOT(66) = " ON only if display off "
        EticIOT(67) = " surplus without float  "
        EticIOT(68) = "panels production"
        EticIOT(69) = "ON if more then "
        EticIOT(70) = "10. Timed ON by consumption"

        ' -------------------------------------------------------------------
        'LANGUAGE MESS
        ' -------------------------------------------------------------------
        EticMess(1) = "... Va rog asteptati ..."

        ' -------------------------------------------------------------------
        'LANGUAGE BACKUP
        ' -------------------------------------------------------------------
        EticBackup(1) = "Disc"
        ' EticBackup slots 1 to 13 are written without gaps.
        EticBackup(2) = "Cale Backup complet"
        EticBackup(3) = "Fisiere MDB"
        EticBackup(4) = " Director nou "
        EticBackup(5) = "Creaza"
        EticBackup(6) = " Backup activat"
        EticBackup(7) = "Backup Acum"

        ' Slot 8 is assigned with its first part, ending in a double vbCrLf, and the next line
        ' appends the request. The plain assignment must come first, or the append would extend
        ' the slot's earlier content.
        EticBackup(8) = "Cale Backup negasita" & vbCrLf & vbCrLf
        EticBackup(8) &= "Va rog creati unul nou"
        EticBackup(9) = "Vreti sa creati un director nou ?"
        EticBackup(10) = "Salveaza"
        EticBackup(11) = " Backup-ul automat se face zilnic la ora 00:00 "
        EticBackup(12) = "... Eroare Backup ..."
        EticBackup(13) = "... Backup realizat ..."
        ' -------------------------------------------------------------------
        'LANGUAGE INFO SISTEM
        ' -------------------------------------------------------------------
        EticInfo(1) = "Rezolutia ecranului este prea mica - Min. 1024 X 768"
        ' EticInfo is written up to index 6.
        EticInfo(2) = "TradeMark"
        EticInfo(3) = "Informatie sistem"
        EticInfo(4) = "Sistem operativ"
        EticInfo(5) = "OS numar tehnic"
        EticInfo(6) = "Memorie"
        ' -------------------------------------------------------------------
        'LANGUAGE DINAMIC GRAPHS
        ' -------------------------------------------------------------------
        EticGraDin(1) = "Dynamic Graphs"

        ' -------------------------------------------------------------------
        'LANGUAGE IMPIANTI DATA
        ' -------------------------------------------------------------------
        EticImpianto(1) = "Solar System"
        ' EticImpianto fills slots 1 to 8 without gaps.
        EticImpianto(2) = "Factory and type of Inverter"
        EticImpianto(3) = "Panels Total Watt"
        EticImpianto(4) = "Battery Quantity for each battery pack"
        EticImpianto(5) = "Battery Total Ampere/h"
        EticImpianto(6) = "C10 Value"
        EticImpianto(7) = "Only numbers allowed"
        EticImpianto(8) = "Battery Pack Quantity"

        ' -------------------------------------------------------------------
        'LANGUAGE EQ
        ' -------------------------------------------------------------------
        EticEQ(1) = "Equalization"
        ' The limits and step size in this message exist only as text. Nothing in this routine
        ' enforces them.
        EticEQ(2) = "Only 3 digits allowed from 0 to 900 - step 5"
        EticEQ(3) = "Rounded down to"

        ' EticEQ jumps from slot 3 to slot 11, leaving slots 4 to 10 as they were. The array needs
        ' an upper bound of at least 22.
        EticEQ(11) = "Timed Activation"
        EticEQ(12) = "Activation Time"
        EticEQ(13) = "Activation Interval"
        EticEQ(14) = "Max Charge Current"
        EticEQ(15) = "Days left"
        EticEQ(16) = "Equalization Voltage"
        EticEQ(17) = "Absorption Time"
        EticEQ(18) = "Equalization TimeOut"
        EticEQ(19) = "Immediate Activation"
        EticEQ(20) = "parameters"
        EticEQ(21) = "EQ management"
        EticEQ(22) = "Next eq in (hour)"

        ' -------------------------------------------------------------------
        'LANGUAGE BMV 702
        ' -------------------------------------------------------------------
        EticBMV(17) = "General"
        ' EticBMV is filled from slot 17, set on the line above, through slot 61. Slots 1 to 16
        ' are not written by this routine.
        EticBMV(18) = "Historic Data Main Battery"
        EticBMV(19) = "Historic Data Starter Battery"
        EticBMV(20) = "Other Statistic"

        EticBMV(21) = "Main battery volt"
        EticBMV(22) = "Starter battery volt"
        EticBMV(23) = "Current"
        EticBMV(24) = "Consumed Energy"
        EticBMV(25) = "State of chrg"
        EticBMV(26) = "Time to go"
        EticBMV(27) = "Depth deepest chrg"
        EticBMV(28) = "Depth last dischrg"
        EticBMV(29) = "Depth average dischrg"
        EticBMV(30) = "Num of charge cycles"
        EticBMV(31) = "Num of full dischrg"
        EticBMV(32) = "Cumulative Ah/h drawn"
        EticBMV(33) = "Min battery voltage"
        EticBMV(34) = "Max battery voltage"
        EticBMV(35) = "Days snc last f chrg"
        EticBMV(36) = "Num tms synchronized"

        EticBMV(37) = "Num low m volt alrms"
        EticBMV(38) = "Num high m volt alrm"
        EticBMV(39) = "Num low a volt alrm"
        EticBMV(40) = "Num high a volt alrm"
        EticBMV(41) = "Min battery volt"
        EticBMV(42) = "Max battery volt"
        EticBMV(43) = "Alarm"
        EticBMV(44) = "Relay"

        EticBMV(45) = "GEMINUS - Middle point"

        EticBMV(46) = "Charge"
        EticBMV(47) = "ENERGY"
        EticBMV(48) = "VOLTS"

        EticBMV(49) = "Firts String"
        EticBMV(50) = "Difference"
        EticBMV(51) = "Instant Power"
        EticBMV(52) = "Batt Autonomy"
        EticBMV(53) = "Numbers"
        EticBMV(54) = "Graphics"

        EticBMV(55) = "dd"
        EticBMV(56) = "su"

        EticBMV(57) = " Click here to see then datasheet of BMV-702 "

        ' Slots 58 to 61 hold short duration-format labels built from the letters d, h and m.
        EticBMV(58) = "d:h"
        EticBMV(59) = "d"
        EticBMV(60) = "h:m"
        EticBMV(61) = "d:h:m"
        ' -------------------------------------------------------------------
        'LANGUAGE SOTTOSCRIZIONE
        ' -------------------------------------------------------------------
        EticSottoscrizione(1) = "Subscription Renewal"
        ' EticSottoscrizione fills slots 1 to 21 without gaps.
        EticSottoscrizione(2) = "Monthly Cost"
        EticSottoscrizione(3) = "Current Expiry"
        EticSottoscrizione(4) = "Expiry after renewal"
        EticSottoscrizione(5) = "TOTAL Cost"
        EticSottoscrizione(6) = "I read Subscription info"
        EticSottoscrizione(7) = "Info"
        EticSottoscrizione(8) = "Read info and then pay with"

        EticSottoscrizione(9) = "Not now" & vbCrLf & vbCrLf & "I'll renew later"
        EticSottoscrizione(10) = "Renew months"
        EticSottoscrizione(11) = "Keep the light on"
        EticSottoscrizione(12) = "You need only few clicks !"
        ' The caption continues over three source lines, each ending with &, and contains two
        ' vbCrLf line breaks.
        EticSottoscrizione(13) = "Choose the number of months," & vbCrLf &
                                 "read the info and then" & vbCrLf &
                                 "click on PayPal logo"
        EticSottoscrizione(14) = "Pay with"
        EticSottoscrizione(15) = "Exit"
        EticSottoscrizione(16) = "Subscription is expiring"
        EticSottoscrizione(17) = "One day at the end of the subscription"
        EticSottoscrizione(18) = "Subscription expired"
        EticSottoscrizione(19) = "Click here to renew"
        EticSottoscrizione(20) = "Yearly cost with discount"
        EticSottoscrizione(21) = "Yearly discount"
        ' -------------------------------------------------------------------
        'LANGUAGE BANNER
        ' -------------------------------------------------------------------
        EticBannerRD(1) = "information"
        ' -------------------------------------------------------------------
        'LANGUAGE EGO
        ' -------------------------------------------------------------------
        EticEGO(1) = "Setup"
        ' EticEGO slots 1 to 5 are filled without gaps. The four arrays written after it each use
        ' only slot 1.
        EticEGO(2) = "Enabled"
        EticEGO(3) = "Disabled"
        EticEGO(4) = "Start delay"
        EticEGO(5) = "disab c.time slot"


        '-----------------------------------------------------------
        'language PARALLEL
        '-----------------------------------------------------------
        EticParallel(1) = "PARALLEL"

        '-----------------------------------------------------------
        'language litio
        '-----------------------------------------------------------
        EticLitio(1) = "BMS Litio"

        '-----------------------------------------------------------
        'language orologio
        '-----------------------------------------------------------
        EticOrologioSlot(1) = "Orologio Slot"




    End Sub

End Module
