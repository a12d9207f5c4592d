' Fills the module's label tables with Dutch interface text, one string per numbered slot. A
' single call to LINGUAGGIO_OLA writes into arrays such as EticMain, EticSetup, EticParam,
' EticAllarme and EticIOT, and each array groups the text of one screen or feature. Every entry
' has a fixed integer index, so code that shows a label reads it by array name and number rather
' than by literal text. Slots this sub does not assign keep whatever they held before the call. A
' few entries build in the current values of NumeroVersione, ValoreDefaultDifferente,
' InverterCloud and InverterOwner, so those variables must be set before the call, and the
' resulting text stays fixed until the sub runs again.
Partial Module Language

    ''' <summary>
    ''' Runs straight through as plain assignments, with no branches, loops or return value, and
    ''' writes each slot in source order. Calling it again rewrites the same slots with the same
    ''' literal text and re-reads the embedded runtime values. Entries built with += are always
    ''' started over by a plain = first, so repeated calls do not stack copies. The sub neither
    ''' checks nor creates the arrays, so every index used here must already lie within the bounds
    ''' of its array when the sub runs.
    ''' </summary>
    Public Sub LINGUAGGIO_OLA()
        '***************************************************************
        ' DUTCH language
        '***************************************************************


        '*** main
        EticMain(1) = "A > Float"
        ' EticMain is assigned without gaps from 1 through 101 (index 58 is written three times).
        ' Leading and trailing spaces in many entries belong to the stored value and appear
        ' wherever the label is joined with other text or shown.
        EticMain(2) = "A > Max"
        EticMain(3) = "Amp van Batt"
        EticMain(4) = " %"
        EticMain(5) = "Watt van Batt"
        EticMain(6) = " Battery  "
        EticMain(7) = " Panelen "
        EticMain(8) = " RealTime verbruik "
        EticMain(9) = "belasting"
        EticMain(10) = " Temperatuur "
        EticMain(11) = "Teller"
        EticMain(12) = "Timer"
        ' The singular unit is at 23 and the plural at 24. Both begin with a space so they can
        ' follow a number directly, as in "5" & EticMain(24), which gives "5 seconden".
        EticMain(13) = "Stats"
        EticMain(14) = "Commando"
        EticMain(15) = " Omvormer monitor voor MPP-SOLAR 4048 "
        EticMain(16) = "Mivobex start in"
        EticMain(17) = "Om te stoppen klik hier"
        EticMain(18) = "... even wachten aub ... "
        ' Entries 29 and 30 are two halves of one sentence. The trailing space of 29 and the
        ' leading space of 30 leave room for a count between them, so "Er zijn " & "3" & "
        ' Volgende fouten." reads "Er zijn 3 Volgende fouten.".
        EticMain(19) = "De gegevens zijn aan het laden"
        EticMain(20) = "Bezoeken"
        EticMain(21) = " Poort "
        EticMain(22) = " Situatie "
        EticMain(23) = " seconde"
        EticMain(24) = " seconden"
        ' The three section names at 35–37 are padded with trailing spaces of different lengths.
        ' The padding is part of each value, so trimming or retyping these strings changes their
        ' length as well as their text.
        EticMain(25) = " minuten "
        EticMain(26) = " Volgende gegevens herstellen : "
        EticMain(27) = "geen aansluiting beschikbaar"
        EticMain(28) = "Zonne"
        EticMain(29) = "Er zijn "
        EticMain(30) = " Volgende fouten."
        EticMain(31) = "afsluiten ?"
        EticMain(32) = "Data RX - Fout n. "
        EticMain(33) = "FOUT : "
        EticMain(34) = " tekens"
        EticMain(35) = "LIJN        "
        EticMain(36) = "BATTERIJ     "
        EticMain(37) = "OMVORMER       "
        EticMain(38) = "VERANDERING"
        EticMain(39) = "NIET MOGELIJK"
        EticMain(40) = "Lijn "
        EticMain(41) = "Data Lijn : "
        EticMain(42) = "Fout "
        EticMain(43) = "Info van omvormer "
        EticMain(44) = "MIVOBEX - ALARM MELDING "
        EticMain(45) = " van "
        ' vbNewLine inserts the platform line break (carriage return plus line feed on Windows).
        ' Two in a row leave one empty line between the sentences.
        EticMain(46) = "Code "
        EticMain(47) = "Reset "
        EticMain(48) = "MIVOBEX - RESET WAARSCHUWING "
        EticMain(49) = " NOT ENCODED"
        EticMain(50) = "SCHRIJVEN_"
        EticMain(51) = "Bestand "
        EticMain(52) = "nieuw"
        EticMain(53) = "Een fijne samenwerking met "
        EticMain(54) = " NIET aangemaakt"
        EticMain(55) = "AUB de beheerder contacteren"
        EticMain(56) = "Het maken van de verbinding met de omvormer is mislukt" & vbNewLine & vbNewLine & "AUB controleer COM port"
        EticMain(57) = "SCT Error - MIVOBEX verouderde versie - Contacteer de beheerder"
        ' Index 58 is built in three steps. This plain assignment starts the value over, and the
        ' two += lines below append to it. Without this line, each further call of the sub would
        ' add both sentences again after the text left by the previous call.
        EticMain(58) = ""
        EticMain(58) += "By clicking OK, Het INSTELLINGEN MENU zal worden weergegeven" & vbNewLine
        EticMain(58) += "to set the serial or USB port to communicate with the inverter" & vbNewLine
        EticMain(59) = "Eerste installatie "
        ' NumeroVersione is read when this line runs, so the message keeps the version held at
        ' that moment. A later change to the variable reaches this string only when the sub is
        ' called again. Here & and + both join text: + concatenates as long as both operands are
        ' strings, while & always converts its operands to text first.
        EticMain(60) = "AUB contacteer de beheerder" & vbNewLine & vbNewLine & "Versie " + NumeroVersione + " of MIVOBEX" & vbNewLine & "software is niet ondersteund "
        EticMain(61) = "DEMO bestand ontbreekt " & vbNewLine & "AUB contacteer de beheerder"
        ' The current ValoreDefaultDifferente is placed between two spaces inside the message.
        ' Like every embedded value here, it is captured once per call.
        EticMain(62) = " Configuratie parameters verschillen van de standaard instellingen : " & ValoreDefaultDifferente & " "
        EticMain(63) = "PIDC Error - Je hebt geen toestemming om deze software te mogen gebruiken - AUB contacteer de beheerder "
        EticMain(64) = "Welcom "
        EticMain(65) = "Please, wacht"
        EticMain(66) = "De serienummer ontbreekt omdat er geen verbinding is kunnen maken met de omvormer" & vbNewLine & vbNewLine & "AUB controleer  COM port"
        EticMain(67) = " weather "
        EticMain(68) = " work in progress "
        EticMain(69) = "Some files are missing" & vbNewLine & vbNewLine & "Please installa again FULL pack"
        EticMain(70) = "times"
        ' This welcome line, like index 60, takes NumeroVersione at call time and ends with a
        ' space for any text that follows.
        EticMain(71) = "Welcome on Mivobex " + NumeroVersione + " "
        EticMain(72) = "... please wait data loading ..."
        EticMain(73) = "not available"
        EticMain(74) = "INVERTER NOT FOUND ON USB PORT"
        EticMain(75) = "Command encoding not available"
        EticMain(76) = "FrameWork 3.5 or higher not installed - Mivobex will be closed"
        EticMain(77) = "available"
        EticMain(78) = "Missing local Network"
        EticMain(79) = "Resuming local Network"
        EticMain(80) = "Missing internet"
        ' The two vbNewLine breaks put an empty line between the failure statement and the advice
        ' to check the connection.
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
        EticMain(93) = "Main firmware version reading impossible " + vbNewLine + vbNewLine + "Check communication from pc to inverter"
        EticMain(94) = "Peaks"
        EticMain(95) = "NOT ALLOWED"
        EticMain(96) = "Mivobex only runs on Windows 10"
        ' The + at the end of this line continues the expression onto the next line through
        ' implicit line continuation, so the two sentences form one string that ends with a line
        ' break.
        EticMain(97) = "Since January 14, 2020, Microsoft will no longer provide security updates or support for PCs with Windows 7" + vbNewLine +
                       "So, if you continue to use Windows 7, your PC will still work, but it may become more vulnerable to security risks." + vbNewLine
        EticMain(98) = "Starting from September 1st 2020, Mivobex will run only on Windows 10." + vbNewLine + vbNewLine + "Would you like to continue?"
        EticMain(99) = "MIXED"
        ' InverterCloud is joined after the label when this line runs, so the number shown is the
        ' one held at call time.
        EticMain(100) = "Cloud number: " + InverterCloud
        EticMain(101) = "Forum"

        '*******************************************************************************************************

        '*** setup
        EticSetup(1) = "  Nieuwe configuratie is beschikbaar na het heropstarten van Mivobex." & vbNewLine
        ' This += extends the value set by the = on the line above. Because that line starts the
        ' entry over, a repeated call yields the same two-line text instead of a growing one.
        EticSetup(1) += " MAIN graphic needs some seconds to be refreshed"
        EticSetup(2) = "Setup updating"
        EticSetup(3) = " Autorun "
        EticSetup(4) = " Lost line "
        EticSetup(5) = " Error blinking "
        EticSetup(6) = " Vanaf positie "
        EticSetup(7) = " Afstellen van het verbruik "
        EticSetup(8) = " Batterij hoeveelheid "
        EticSetup(9) = " Grafiek kleur "
        EticSetup(10) = " Opslagen van RAM data "
        EticSetup(11) = " Taal "
        EticSetup(12) = "Naam op het internet"
        EticSetup(13) = "Label"
        EticSetup(14) = "Waarschuwing elke"
        EticSetup(15) = "Num of errors for blinking icon"
        EticSetup(16) = "Save"
        EticSetup(17) = "Battery  peak"
        EticSetup(18) = "Temperature peak"
        EticSetup(19) = "Panels peak"
        EticSetup(20) = "Output"
        EticSetup(21) = "Grid verbruik"
        EticSetup(22) = "BATTERY verbruik"
        EticSetup(23) = "SOLAR verbruik"
        EticSetup(24) = "Schrijf voor afsluiten"
        EticSetup(25) = "Flag Parameters"
        EticSetup(26) = "Wil je de kleurwaarden naar standaard veranderen ?"
        ' The limit of 999 appears only as message text; this sub stores strings and checks no
        ' values.
        EticSetup(27) = "Hoogste toegestaan is 999"
        EticSetup(28) = "Number to set for errors icon blinking"
        EticSetup(29) = "verouderde database"
        EticSetup(30) = "Nummer van omvormers"
        EticSetup(31) = " Voor een vlotte werking van drempel C" & vbNewLine & " je moet POP in timer instellingen aanvinken"
        EticSetup(32) = "Drempel C"
        EticSetup(33) = "Gemarkeerd"
        EticSetup(34) = " Drempel C "
        EticSetup(35) = " Communicatie "
        EticSetup(36) = " Energie Provider "
        EticSetup(37) = " Drempel C Ampere "
        EticSetup(38) = " Volt Hertz Decimalen "
        EticSetup(39) = " IoT Opnieuw zetten "
        EticSetup(40) = " Spanning Omvormer "
        EticSetup(41) = " graph port "
        EticSetup(42) = " charger name "
        EticSetup(43) = " db general date "
        EticSetup(44) = "Com port"
        EticSetup(45) = "Enabled"
        EticSetup(46) = "Min"
        EticSetup(47) = "Enabled"
        EticSetup(48) = "First available record"
        EticSetup(49) = "Custom date"
        ' vbNewLine splits this label over two lines. EticSetup(79), EticParam(19) and
        ' EticParam(31) use the same pattern for two-line captions.
        EticSetup(50) = "ALARM" + vbNewLine + "notification"
        EticSetup(51) = "Not Enabled"
        EticSetup(52) = "Color"
        EticSetup(53) = "Run Mivobex at Windows startup"
        EticSetup(54) = "Run calls to inverter at Mivobex startup"
        EticSetup(55) = "Configuration is changed. Please restart MIVOBEX"
        EticSetup(56) = "Dynamic Chart View"
        EticSetup(57) = "Total Counter Addition"
        EticSetup(58) = "Mivobex needs to be run as Administrator" & vbNewLine & "Infos on forum or www.solar-monitor.example -> FAQ"
        EticSetup(59) = "System"
        EticSetup(60) = "Expiry"
        EticSetup(61) = "VIP USER"
        EticSetup(62) = "NOT AVAILABLE"
        EticSetup(63) = "SUBSCRIPTION"
        EticSetup(64) = "Hysteresis"
        EticSetup(65) = "Renewal"
        ' The page captions run in order, so page n sits at index 65 + n: page 1 is at 66, page 3
        ' at 68 and page 5 at 70. The section titles follow without gaps at 71–79.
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
        EticSetup(79) = "BATTERY" + vbNewLine + "EQ"

        '****************************************************************************************************

        '*** parametri
        EticParam(1) = "Prioriteit bron lader"
        ' EticParam is assigned without gaps from 1 through 39. Indexes 1–18 name settings, 20–27
        ' hold selectable values such as battery types and source priorities, and the remaining
        ' entries serve headings and messages.
        EticParam(2) = "Prioriteit bron OUTPUT"
        EticParam(3) = "Input spannins bereik"
        EticParam(4) = "Soort batterij"
        EticParam(5) = "Battery spanning herladen"
        EticParam(6) = "Battery spanning herladen"
        EticParam(7) = "Batterij heeft een te lage spanning"
        EticParam(8) = "Batterie BULK spanning"
        EticParam(9) = "Batterij FLOAT spanning"
        EticParam(10) = "Max AC oplaadstroom"
        EticParam(11) = "Max TOT oplaadstroom"
        EticParam(12) = "PV power regeling"
        EticParam(13) = " GELUID"
        EticParam(14) = " OVERLOAD BYPASS"
        EticParam(15) = "ALARM HOOFDINPUT ONDERBROKEN"
        EticParam(16) = " OVER TEMPERATUUR HERSTARTEN"
        EticParam(17) = " OVERLOAD RESTART"
        EticParam(18) = " OPEMEN FOUTCODE"
        EticParam(19) = "FLAG" + vbNewLine + "Parameters"
        EticParam(20) = "FLOODED"
        EticParam(21) = "CUSTOMIZED"
        EticParam(22) = "TOESTEL"
        EticParam(23) = "UTILITY first"
        EticParam(24) = "SOLAR first"
        EticParam(25) = "SBU first"
        EticParam(26) = "SOLAR + UTILITY"
        EticParam(27) = "SOLAR only"
        EticParam(28) = " AUB wacht ..."
        EticParam(29) = "Spanning & Stroom  Parameters"
        EticParam(30) = "Communicatie fout"
        EticParam(31) = " SPANNING STROOM" + vbNewLine + "Parameters"
        ' Entries 32 and 33 surround a number. The trailing space of 32 and the leading space of
        ' 33 make " .... AUB wacht " & "10" & " seconden .... " read with single spaces around the
        ' 10.
        EticParam(32) = " .... AUB wacht "
        EticParam(33) = " seconden .... "
        EticParam(34) = "ALLEEN LEZEN"
        EticParam(35) = " AUB gebruik TIJD MENU om een waarde in te stellen "
        EticParam(36) = "Sel."
        EticParam(37) = "Controleer de tijd"
        EticParam(38) = " DISPLAY LIGHT"
        ' Index 39 is built from three lines. The = here starts the value over, and the two +=
        ' lines append the ON description and the recommendation. Only the first two lines end
        ' with vbNewLine, so the text has no trailing line break.
        EticParam(39) = " OFF - Inverter will produce only charge battery power" & vbNewLine
        EticParam(39) += " ON - Inverter will produce charge battery power and power needed for load, if sun is present " & vbNewLine
        EticParam(39) += " RECOMMENDED VALUE ===> ON "

        '****************************************************************************************************

        '*** exit
        EticExit(1) = "OPGESLAGEN"
        ' EticExit(1) and EticExit(2) are two halves of one phrase, and neither carries a joining
        ' space, so any code that puts them together must supply the separator itself.
        EticExit(2) = "of RAM data"
        EticExit(3) = "Bedankt om Mivobex te gebruiken"
        EticExit(4) = "... please wait program end ..."

        '****************************************************************************************************

        '*** giorno
        EticGiorno(1) = "Grafiek dagelijks gebruik"
        ' EticGiorno has three entries. The word at index 3 is stored again as EticHelp(3), and
        ' each table keeps its own copy, so changing one leaves the other as it is.
        EticGiorno(2) = "Verbruik van  "
        EticGiorno(3) = "Afsluiten"

        '****************************************************************************************************

        '*** help interno
        EticHelp(1) = "INTERNE hulp"
        ' The internal help window's labels take indexes 1–3 only.
        EticHelp(2) = "Pagina herladen"
        EticHelp(3) = "Afsluiten"

        '****************************************************************************************************

        '*** log
        EticLog(1) = "Foutmelding en recording LOG"
        ' EticLog is assigned without gaps from 1 through 20. Index 10 holds seven column headings
        ' separated by "|", so a split on "|" yields exactly seven parts in the order number, day,
        ' hours, section, type, message and other info.
        EticLog(2) = "Gewiste LOG"
        EticLog(3) = "Recoding"
        EticLog(4) = "Vandaag opgenomen"
        EticLog(5) = "Foutmeldingen"
        EticLog(6) = "Fouten Vandaag"
        EticLog(7) = "Alarmen"
        EticLog(8) = "Alarmen Vandaag"
        EticLog(9) = "Mails van vandaag"
        EticLog(10) = "NUM|DAG |UREN|AFDELING|TYPE|BERICHT|ANDERE INFO"
        EticLog(11) = "GEEN DATA BESCHIKBAAR"
        EticLog(12) = "Event recording LOG"
        ' The + operators and vbNewLine breaks build a multi-line warning whose question stands on
        ' its own line after an empty line.
        EticLog(13) = "OPGEPAST !!!" + vbNewLine + "Alle opgeslagen data zal worden verwijderd." + vbNewLine + vbNewLine + "WIL JE VERDER GAAN ?"
        EticLog(14) = "LOG aan het verwijderen"
        ' This message continues onto the next line through implicit line continuation after the
        ' trailing +. The closing question follows an empty line, just as in index 13.
        EticLog(15) = "Voor het het verwijderen" + vbNewLine + "zal een kopie worden opgeslagen" + vbNewLine + "Het Is nog steeds mogelijk om het proces te annuleren en door te gaan" + vbNewLine + vbNewLine +
                        "WIL JE DOORGAAN ZONDER DE LOG TE VERWIJDEREN ?"
        ' Entries 16 and 17 each end with an opening apostrophe and carry no closing one, so
        ' whatever text is appended next appears directly after the apostrophe.
        EticLog(16) = "Gekopieerd   '"
        EticLog(17) = "  naar   '"
        EticLog(18) = "Alle opgenomen recordings zijn Gekopieerd"
        EticLog(19) = "Normaal"
        EticLog(20) = "Verlengd"

        '****************************************************************************************************

        '*** allarme
        EticAllarme(1) = "Alarmen en fouten"
        ' EticAllarme is not contiguous. Indexes 14, 16, 22–24 and 39–49 are never assigned here
        ' and keep their previous contents, while 50–55 form a separate group after the gap.
        EticAllarme(2) = "Omvormer fout"
        EticAllarme(3) = "Bus Over"
        EticAllarme(4) = "Bus Under"
        EticAllarme(5) = "Bus Soft Fail"
        EticAllarme(6) = "Line fout"
        EticAllarme(7) = "OPV Short"
        EticAllarme(8) = "Omvormer spanning te laag"
        EticAllarme(9) = "Omvormer spanning te hoog"
        EticAllarme(10) = "Temperatuur te hoog"
        EticAllarme(11) = "Fan geblokkeerd"
        EticAllarme(12) = "Batterij spanning hoog"
        EticAllarme(13) = "Batterij spanning te laag alarm"
        EticAllarme(15) = "Batterij wordt afgesloten"
        EticAllarme(17) = "Overload"
        EticAllarme(18) = "Eeprom fout"
        EticAllarme(19) = "Omvormer krijgt teveel stroom"
        EticAllarme(20) = "Omvormer Soft Fail"
        EticAllarme(21) = "Self Test fout"
        EticAllarme(25) = "Battery Short"
        EticAllarme(26) = "Power limiet"
        ' Indexes 27–38 hold three groups of four messages, one group per numbered PV input. Input
        ' n starts at 23 + 4 × n: input 1 at 27, input 2 at 31 and input 3 at 35. Each group is
        ' ordered high voltage, overload fault, overload warning, then battery too low to charge.
        EticAllarme(27) = "PV spanning hoog 1"
        EticAllarme(28) = "MPPT overload fault1"
        EticAllarme(29) = "MPPT overload warning 1"
        EticAllarme(30) = "Batterijspanning is te laag om te laden 1"
        EticAllarme(31) = "PV voltage high 2"
        EticAllarme(32) = "MPPT overload fault 2"
        EticAllarme(33) = "MPPT overload warning 2"
        EticAllarme(34) = "Batterijspanning is te laag om te laden 2"
        EticAllarme(35) = "PV voltage high 3"
        EticAllarme(36) = "MPPT overload fault 3"
        EticAllarme(37) = "MPPT overload warning 3"
        EticAllarme(38) = "Batterijspanning is te laag om te laden 3"
        EticAllarme(50) = "Normal Bypass"
        EticAllarme(51) = "Threshold C Bypass"
        EticAllarme(52) = "Bulk-Float"
        EticAllarme(53) = "Lucicloud link"
        ' This label ends with "<", so a threshold value can follow it directly.
        EticAllarme(54) = "Battery   <"
        EticAllarme(55) = "BMV Alarm"

        '*******************************************************************************************************

        '*** notifiche
        EticNotifiche(1) = "Notification Setup"
        ' EticNotifiche assigns 1–3 and then resumes at 10, so indexes 4–9 keep whatever they held
        ' before the call.
        EticNotifiche(2) = "Test MAIL sent" & vbNewLine & "If all works fine, you will receive a confirmation email"
        EticNotifiche(3) = "Test NOTIFICA PUSH sent" & vbNewLine & "If all works fine, you will receive a confirmation push notification"
        ' The body of the test mail is started over with = and grown with +=, and it embeds
        ' InverterOwner and NumeroVersione as they stand at call time. Without the first plain
        ' assignment, a repeated call would stack a second greeting onto the text.
        EticNotifiche(10) = "Hi " + InverterOwner + " !!" + vbNewLine + vbNewLine
        EticNotifiche(10) += "If you receive this mail means that the "
        EticNotifiche(10) += "MAIL parameters configuration was correctly performed." + vbNewLine + vbNewLine
        EticNotifiche(10) += "Have a nice work with MIVOBEX " + NumeroVersione
        ' Built the same way as index 10. Only the configuration named in the third line differs,
        ' and the final line breaks before the program name.
        EticNotifiche(11) = "Hi " + InverterOwner + " !!" + vbNewLine + vbNewLine
        EticNotifiche(11) += "If you receive this mail means that the "
        EticNotifiche(11) += "PUSH NOTIFICATIONS parameters configuration was correctly performed." + vbNewLine + vbNewLine
        EticNotifiche(11) += "Have a nice work with" + vbNewLine + "MIVOBEX " + NumeroVersione
        EticNotifiche(12) = "Blink all alarm time"
        EticNotifiche(13) = "Send e-mail"
        EticNotifiche(14) = "Send Luciapp"
        EticNotifiche(15) = "Test"
        EticNotifiche(16) = "Notifications to send"
        ' The voltage ranges 40–59.9 and 20–29.9 exist here only as message text; no check on any
        ' value happens in this sub.
        EticNotifiche(17) = "Value must be between 40 and 59.9 volt"
        EticNotifiche(18) = "Value must be between 20 and 29.9 volt"
        ' The 54 in this text matches the index of the threshold label EticAllarme(54).
        EticNotifiche(19) = "Alarm 54 Error - battery threshold"
        EticNotifiche(20) = "Mail address cannot be the default one"

        '****************************************************************************************************

        '*** orologio
        EticOrologio(1) = "Timer"
        ' EticOrologio is assigned without gaps from 1 through 26. The single letters at 12 and 13
        ' are explained by the legend lines at 16 and 17 (A for always, O for bypass), so changing
        ' one letter means changing its legend line too.
        EticOrologio(2) = " Device output volgens prioriteit instelling  - POP "
        EticOrologio(3) = " NOW "
        EticOrologio(4) = "Aangezet"
        EticOrologio(5) = " Device laden prioriteit instelling - PCP "
        EticOrologio(6) = "ALTIJD AAN"
        EticOrologio(7) = "OVERBRUGGING AAN"
        ' Entries 8 and 9 state the same MIN/MAX rule from opposite sides, one message for each
        ' field being edited.
        EticOrologio(8) = "MAX waarde moet hoger dan MIN waarde"
        EticOrologio(9) = "MIN waarde moet lager zijn dan MAX waarde"
        EticOrologio(10) = "Voor de juiste werking van overbrugging C" + vbNewLine + "POP instelling moet aangezet worden"
        EticOrologio(11) = "This box cannot be modified because needs To PCP utility To charge battery"
        EticOrologio(12) = "A"
        EticOrologio(13) = "O"
        EticOrologio(14) = " Instelling toestel output bron zetten - POP "
        EticOrologio(15) = " Instelling lader output zetten- PCP "
        EticOrologio(16) = " A  = Altijd"
        EticOrologio(17) = " O  = Overbrugging"
        EticOrologio(18) = "Batterij spanning"
        EticOrologio(19) = "THRESHOLD VOLT"
        ' Entries 20–22 describe output source choices and 23–26 describe charger source choices.
        ' Each begins and ends with a space.
        EticOrologio(20) = " Loads are powered by inverter in the day, by grid in the night, (twilight function) "
        EticOrologio(21) = " Loads are powered by sun first, then by battery, then by grid "
        EticOrologio(22) = " Loads are powerd bt grid only  "
        EticOrologio(23) = " Battery charge by sun if sun is available - Battery charge by grid if sun is not available "
        EticOrologio(24) = " Battery charge always by grid. If sun is available, charge is grid-sun together "
        EticOrologio(25) = " Battery charge always by sun "
        EticOrologio(26) = " Battery charge always by grid "


        '****************************************************************************************************

        '*** proconsumo
        EticProcon(1) = "Productie en verbruik"
        ' EticProcon is assigned without gaps from 1 through 13. Index 7 is padded on both sides
        ' so it can stand between two dates.
        EticProcon(2) = "Productie"
        EticProcon(3) = "Algemeen"
        EticProcon(4) = "Verbruik"
        EticProcon(5) = "DAGELIJKS"
        EticProcon(6) = "GEDEELTELIJK "
        EticProcon(7) = " NAAR "
        EticProcon(8) = "ALGEMENE GEMIDDELDE"
        EticProcon(9) = "VAN"
        EticProcon(10) = "opgewekte "
        EticProcon(11) = "Oil barrels"
        EticProcon(12) = "Trees"
        EticProcon(13) = "Wh"

        '*** proconsumo totali
        EticProconTot(1) = " totale opgewekte van productie en verbruik"
        ' EticProconTot is assigned without gaps from 1 through 38. Entries 21 and 22 bracket a
        ' date range, so " ALGEMENE TOTAAL VANAF   " & start & "  naar  " & end keeps spacing
        ' around both dates.
        EticProconTot(2) = "Opgewek vanaf "
        EticProconTot(3) = "ALGEMENE VERBRUIK"
        EticProconTot(4) = "VERBRUIK OMVORMER"
        EticProconTot(5) = "PRODUCTIE"
        EticProconTot(6) = "LIJN"
        EticProconTot(7) = "BATTERIJ"
        EticProconTot(8) = "SOLAR"
        EticProconTot(9) = " Schaal "
        EticProconTot(10) = "STOPPEN"
        EticProconTot(11) = "Data bereik"
        EticProconTot(12) = "BEGIN datum"
        EticProconTot(13) = "EIND datum"
        EticProconTot(14) = "Bevestig"
        EticProconTot(15) = "Totaal GISTEREN"
        EticProconTot(16) = "TOTAAL VORIGE WEEK"
        EticProconTot(17) = "TOTAAL VORIGE WEEK"
        ' The leading spaces of this entry let it follow a date or number directly without an
        ' added separator.
        EticProconTot(18) = "   tot vandaag"
        EticProconTot(19) = "Eind datum moet hoger zijn dan begin datum"
        EticProconTot(20) = "VERKEERDE DATUM"
        EticProconTot(21) = " ALGEMENE TOTAAL VANAF   "
        EticProconTot(22) = "  naar  "
        EticProconTot(23) = " Algemene totaal vandaag   "
        EticProconTot(24) = "  Eerst beschikbare datum Is "
        EticProconTot(25) = "TOTALE nummer"
        EticProconTot(26) = "Gewonnen"
        EticProconTot(27) = "Verloren"
        EticProconTot(28) = "Gisteren"
        EticProconTot(29) = "afgelopen week"
        EticProconTot(30) = "Afgelopen maand"
        EticProconTot(31) = "Vandaag"
        EticProconTot(32) = "Totaal VANDAAG"
        EticProconTot(33) = "GRID CHARGE"
        EticProconTot(34) = "BEGIN DATABASE total"
        EticProconTot(35) = "CURRENT MONTH total"
        EticProconTot(36) = "BARRELS"
        EticProconTot(37) = "TREES"
        EticProconTot(38) = "YELD"

        '****************************************************************************************************
        '*** tool
        EticTool(1) = " Direct command "
        ' EticTool is assigned without gaps from 1 through 8. Index 6 is a three-line warning
        ' built with =, then +=. The first two lines end with vbNewLine and the last does not.
        EticTool(2) = " Preset command "
        EticTool(3) = "VERZE'DEN"
        EticTool(4) = "Onmogelijk om COM te openen"
        EticTool(5) = "LOG OPGESLAGEN naar klembord"
        EticTool(6) = "... WAARSCHUWING ... " & vbNewLine
        EticTool(6) += "Bij het bekijken van dit venster stopt de opname van data." & vbNewLine
        EticTool(6) += "Bij het aanvinken van deze instelling, dan direct terug naar het hoofdmenu"
        EticTool(7) = "Leeg klembord"
        EticTool(8) = "CLEAN"

        '*******************************************************************************************************

        '*** statistica
        EticStat(1) = "Statistieken"
        ' EticStat is assigned without gaps from 1 through 50. The weekday initials at 19–25 run
        ' Monday to Sunday, so day d (Monday = 1) is at 18 + d, with Sunday at 25. The letters T
        ' and S each appear twice, so a day is identified by its index, not by its letter.
        EticStat(2) = "AUB WACHT - Data is aan het laden..."
        EticStat(3) = "Dag van deze maand"
        EticStat(4) = "Maand van dit jaar"
        EticStat(5) = " Legende "
        EticStat(6) = "Maandelijkse piek"
        EticStat(7) = "Maandelijks"
        EticStat(8) = "Dagelijks"
        EticStat(9) = "Dagelijkse batterij"
        EticStat(10) = "Maandelijkse tem"
        EticStat(11) = "Maandelijkse piek"
        EticStat(12) = "De maand kiezen"
        EticStat(13) = "De dag kiezen"
        EticStat(14) = "   Temperatuur piek - "
        EticStat(15) = "   Piek van de panelen - "
        EticStat(16) = "   PRODUCTIE EN VERBRUIK PIEK - "
        EticStat(17) = "   MAANDELIJKSE QMOD  - "
        EticStat(18) = "   BATTERIJ SPANNING  -  "
        EticStat(19) = "M"
        EticStat(20) = "T"
        EticStat(21) = "W"
        EticStat(22) = "T"
        EticStat(23) = "F"
        EticStat(24) = "S"
        EticStat(25) = "S"
        EticStat(26) = "YAARLIJKS VELD"
        EticStat(27) = "   VELD PIEK - "
        ' The month abbreviations at 28–39 run January to December, so month m is at 27 + m: March
        ' (3) is at 30 and December (12) at 39.
        EticStat(28) = "JAN"
        EticStat(29) = "FEB"
        EticStat(30) = "MAR"
        EticStat(31) = "APR"
        EticStat(32) = "MAI"
        EticStat(33) = "JUN"
        EticStat(34) = "JUL"
        EticStat(35) = "AUG"
        EticStat(36) = "SEP"
        EticStat(37) = "OCT"
        EticStat(38) = "NOV"
        EticStat(39) = "DEC"
        ' The leading and trailing spaces let a date or period name be joined into this sentence.
        EticStat(40) = "  ER IS GEEN DATA GERELATEERD AAN "
        EticStat(41) = "   PRODUCTIE  -  "
        EticStat(42) = "Dagelijkse PRODUCTIE"
        EticStat(43) = "   PRODUCTIE 3 PV -  "
        EticStat(44) = "web server not started "
        EticStat(45) = "web server started : port "
        EticStat(46) = "Load management"
        EticStat(47) = "Weekly"
        EticStat(48) = "CHART"
        EticStat(49) = "Type of chart"
        EticStat(50) = "Period"

        '*******************************************************************************************************

        '*** msgbox
        EticMsgBox(1) = "JA"
        ' The three message-box button captions sit at 1–3 in the order yes, no, OK.
        EticMsgBox(2) = "NEE"
        EticMsgBox(3) = "OK"

        '*******************************************************************************************************

        '*** weather
        EticWeb(1) = "WEB"
        ' EticWeb is assigned without gaps from 1 through 10. The short codes at 2 and 3 are
        ' stored exactly as written.
        EticWeb(2) = "VM"
        EticWeb(3) = "NM"
        EticWeb(4) = "SPANNING"
        EticWeb(5) = "BATTERIJ LADING"
        EticWeb(6) = "TYPE LADING"
        EticWeb(7) = "NU"
        EticWeb(8) = "PERCENT"
        EticWeb(9) = "VAN BATTERY"
        EticWeb(10) = "FOUTE OF ER ONTBREKEN IMAGES "

        '****************************************************************************************************

        '*** usb
        EticUSB(1) = "OMVORMER NIET GEVONDEN"
        ' EticUSB holds two entries, both about the USB connection to the inverter.
        EticUSB(2) = "USB connectie"

        '*************************************************88*********************************************

        '*** nerd
        EticIOT(1) = "IoT SectiE"
        ' EticIOT is assigned without gaps from 1 through 70. The option labels carry their own
        ' numbers inside the text, and those numbers do not follow the array index: option 3 is at
        ' 29, option 4 at 35, option 7 at 44, option 10 at 70 and option 99 at 37.
        EticIOT(2) = "AUB wacht op connectie"
        EticIOT(3) = "Actie"
        EticIOT(4) = "AAN"
        EticIOT(5) = "UIT"
        EticIOT(6) = "StaAT"
        EticIOT(7) = "Aan"
        EticIOT(8) = "Keuze"
        EticIOT(9) = "1. Meer"
        EticIOT(10) = "2. Twilight"
        EticIOT(11) = "MANUELE CONTROLE"
        EticIOT(12) = "Link"
        EticIOT(13) = " VERGRENDELD "
        EticIOT(14) = "GRID"
        EticIOT(15) = "BATTERIJ"
        EticIOT(16) = "SOLAR"
        EticIOT(17) = "OVERLOAD"
        ' The four LED colour labels at 18–21 belong to the "4 singles" LED type at 25; "1 RGB" at
        ' 26 is the other choice.
        EticIOT(18) = "ROOD  Led"
        EticIOT(19) = "GROEN  Led"
        EticIOT(20) = "GEEL  Led"
        EticIOT(21) = "WIT  Led"
        ' Entries 22 and 23 are three-line captions joined with & vbNewLine, with the condition
        ' word on the first line, the measured quantity on the second and the comparison on the
        ' third.
        EticIOT(22) = "AF ALS" & vbNewLine & "BATTERY CONSUMPTION" & vbNewLine & " is meer dan"
        EticIOT(23) = "AAN als" & vbNewLine & "PANELS VOLTAGE" & vbNewLine & "als minder dan"
        EticIOT(24) = "LED type"
        EticIOT(25) = "4 singles"
        EticIOT(26) = "1 RGB"
        EticIOT(27) = "Threshold W"
        EticIOT(28) = "Device Set"
        EticIOT(29) = "3. Temperatuur INVERTER"
        EticIOT(30) = "LINE"
        EticIOT(31) = "BATT"
        EticIOT(32) = "SUN"
        EticIOT(33) = "OVER"
        EticIOT(34) = "CONNECTIE TEST"
        EticIOT(35) = "4. Bulk / Float"
        EticIOT(36) = "5. 220 / 0"
        EticIOT(37) = "99. -- niet in gebruik --"
        EticIOT(38) = " Temperatuur INVERTER "
        EticIOT(39) = "EXTERNAL FAN"
        ' Entries 40 and 41 give the ON and OFF conditions for the external fan at 39, and the
        ' unit label "graden" at 42 belongs with them.
        EticIOT(40) = "AAN wanneer meer dan"
        EticIOT(41) = "UIT wanneer minder dan"
        EticIOT(42) = "graden"
        EticIOT(43) = "6. Grid / Bat-Sol"
        EticIOT(44) = "7. Rood POP"
        EticIOT(45) = "Network not available - IoT menu will be disabled"
        EticIOT(46) = "Hysteresis"
        EticIOT(47) = "BATTERY CONSUMPTION"
        EticIOT(48) = "OFF if over"
        EticIOT(49) = " TWILIGHT "
        EticIOT(50) = "ON if under"
        EticIOT(51) = "FAN"
        EticIOT(52) = "OFF if under"
        EticIOT(53) = "ON if over"
        EticIOT(54) = "Failed to connect"
        EticIOT(55) = "Connected"
        EticIOT(56) = " Temperature TEMPRUM "
        EticIOT(57) = "8. Temperature TEMPRUM"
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

        '****************************************************************************************************

        '*** EticMess
        EticMess(1) = "... AUB wacht ..."

        '****************************************************************************************************

        '*** backup
        EticBackup(1) = "Schijf"
        ' EticBackup is assigned without gaps from 1 through 13. Index 8 is started with = and
        ' extended with += so the retry request follows an empty line. EticMess, set just above,
        ' receives index 1 only.
        EticBackup(2) = "Volledige backup pat"
        EticBackup(3) = "MDB Folders"
        EticBackup(4) = " Nieuwe map "
        EticBackup(5) = "nieuwe aanmaken"
        EticBackup(6) = " Backup ingeschakeld"
        EticBackup(7) = "Backup nu"
        EticBackup(8) = "Backup niet gevonden" & vbNewLine & vbNewLine
        EticBackup(8) += "AUB maak een nieuwe aan "
        EticBackup(9) = "Wil je een nieuwe map aanmaken ?"
        EticBackup(10) = "Opslagen"
        ' The time 00:00 is part of the message text only.
        EticBackup(11) = " Automatische backup gecreëerd op 00:00 "
        EticBackup(12) = "... Backup mislukt ..."
        EticBackup(13) = "... Backup geslaagd..."


        '****************************************************************************************************

        '*** INFO sistema
        EticInfo(1) = "Not sufficient resolution - Min. 1024 X 768"
        ' EticInfo takes indexes 1–6. The minimum resolution at index 1 exists only as text.
        EticInfo(2) = "TradeMark"
        EticInfo(3) = "System Info"
        EticInfo(4) = "Operative System"
        EticInfo(5) = "OS Techinical Number"
        EticInfo(6) = "Memory"

        '****************************************************************************************************

        '*** grafica dynamica
        EticGraDin(1) = "Dynamic Graphs"

        '****************************************************************************************************

        '*** impianto
        EticImpianto(1) = "Solar System"
        ' EticImpianto is assigned without gaps from 1 through 8, and EticGraDin above receives
        ' index 1 only. The rule at index 7 is message text only; nothing in this sub checks
        ' input.
        EticImpianto(2) = "Factory and type of Inverter"
        EticImpianto(3) = "Panels Total Watt"
        EticImpianto(4) = "Battery Quantity for each battery pack"
        EticImpianto(5) = "Battery Total Ampere/h"
        EticImpianto(6) = "C10 Value"
        EticImpianto(7) = "Only numbers allowed"
        EticImpianto(8) = "Battery Pack Quantity"
        '****************************************************************************************************

        '*** equalizzazione
        EticEQ(1) = "Equalization"
        ' EticEQ assigns 1–3 and then 11–22, leaving 4–10 with their previous contents. The 0–900
        ' range and step of 5 in index 2 are message text only.
        EticEQ(2) = "Only 3 digits allowed from 0 to 900 - step 5"
        EticEQ(3) = "Rounded down to"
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

        '****************************************************************************************************

        '*** BMV
        EticBMV(17) = "General"
        ' EticBMV starts at index 17, so indexes 1–16 are left untouched by this call. Indexes
        ' 17–61 are assigned without gaps.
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
        ' Indexes 55–61 hold short unit and format tokens that are stored exactly as written.
        EticBMV(55) = "dd"
        EticBMV(56) = "su"
        EticBMV(57) = " Click here to see then datasheet of BMV-702 "
        EticBMV(58) = "d:h"
        EticBMV(59) = "d"
        EticBMV(60) = "h:m"
        EticBMV(61) = "d:h:m"

        '****************************************************************************************************

        '*** sottoscrizione
        EticSottoscrizione(1) = "Subscription Renewal"
        ' EticSottoscrizione is assigned without gaps from 1 through 21. Indexes 9 and 13 are
        ' multi-line texts joined with + vbNewLine.
        EticSottoscrizione(2) = "Monthly Cost"
        EticSottoscrizione(3) = "Current Expiry"
        EticSottoscrizione(4) = "Expiry after renewal"
        EticSottoscrizione(5) = "TOTAL Cost"
        EticSottoscrizione(6) = "I read Subscription info"
        EticSottoscrizione(7) = "Info"
        EticSottoscrizione(8) = "Read info and then pay with"
        EticSottoscrizione(9) = "Not now" + vbNewLine + vbNewLine + "I'll renew later"
        EticSottoscrizione(10) = "Renew months"
        EticSottoscrizione(11) = "Keep the light on"
        EticSottoscrizione(12) = "You need only few clicks !"
        EticSottoscrizione(13) = "Choose the number of months," + vbNewLine + "read the info and then" + vbNewLine + "click on PayPal logo"
        EticSottoscrizione(14) = "Pay with"
        EticSottoscrizione(15) = "Exit"
        EticSottoscrizione(16) = "Subscription is expiring"
        EticSottoscrizione(17) = "One day at the end of the subscription"
        EticSottoscrizione(18) = "Subscription expired"
        EticSottoscrizione(19) = "Click here to renew"
        EticSottoscrizione(20) = "Yearly cost with discount"
        EticSottoscrizione(21) = "Yearly discount"


        '****************************************************************************************************
        '*** banner red
        EticBannerRD(1) = "information"

        '*******************************************************************************************************

        '*** ego
        EticEGO(1) = "Setup"
        ' EticEGO is assigned from 1 through 5. EticBannerRD above, and EticParallel, EticLitio
        ' and EticOrologioSlot below, each receive index 1 only, so any higher index in those
        ' tables keeps whatever it held before this call.
        EticEGO(2) = "Enabled"
        EticEGO(3) = "Disabled"
        EticEGO(4) = "Start delay"
        EticEGO(5) = "disab c.time slot"

        '*******************************************************************************************************

        '*** parallel
        EticParallel(1) = "PARALLEL"

        '************************************************************************************************
        '*** litio
        EticLitio(1) = "BMS Litio"


        '************************************************************************************************
        '*** orologioslot
        EticOrologioSlot(1) = "Orologio Slot"

    End Sub

End Module
