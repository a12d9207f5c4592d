' Loads the French user-interface text into a set of shared string tables, one per screen or
' feature (main window, setup, inverter parameters, exit, logs, alarms, notifications, timer,
' statistics, IoT, backup, equalisation, subscription and a few single-entry tables). It works
' only by side effect: each statement stores a literal, or a literal joined with a program value,
' at a fixed index, and every later reader finds its text by that index alone. A few entries embed
' values such as the version number, the owner name or the cloud number, read at the moment of the
' call. Those values must be set before the routine runs, and the routine must run again if they
' change. Slots a block skips, and index 0 of every table, keep whatever they held before the
' call.
Partial Module Language

    ''' <summary>
    ''' The routine must run before any screen reads these tables, since until then each slot holds
    ''' its earlier value, or Nothing if it was never assigned. Each table must reach at least the
    ''' highest index written here, or the assignment fails with an index-out-of-range exception.
    ''' For example, EticMain needs index 101, EticSetup 79, EticIOT 70, EticBMV 61, EticAllarme 55
    ''' and EticStat 50. Running the routine a second time overwrites every slot it assigns and
    ''' leaves all others alone.
    ''' </summary>
    Public Sub LINGUAGGIO_FRA()

        'variabili generali Main
        EticMain(1) = "A > Float"
        EticMain(2) = "A > Max"
        EticMain(3) = "Amp depuis Batt"
        EticMain(4) = "capacité %"
        EticMain(5) = "W depuis Batt"
        ' The spaces before and after these titles are part of the stored value. Trimming them
        ' changes how the text sits wherever it is shown or concatenated.
        EticMain(6) = " Batteries "
        EticMain(7) = " Panneaux "
        EticMain(8) = " Consommation Temps Réel "
        EticMain(9) = "CHARGE"
        EticMain(10) = " Température "
        ' The word is built by concatenating ChrW(144) between two literal fragments, and the
        ' three pieces together form one word. An edit has to keep the ChrW call at the same spot
        ' inside the word, or the displayed text changes. The same pattern with ChrW(143) recurs
        ' in many entries below.
        EticMain(11) = "Compteur"
        EticMain(12) = "Timer"
        EticMain(13) = "Graph"
        EticMain(14) = "Commandes"
        EticMain(15) = "Moniteur Onduleur pour MPP-SOLAR 4048 "
        EticMain(16) = "Mivobex démarre dans"
        ' These two slots hold the singular and plural forms with a leading space, so they can
        ' follow a number directly. Choosing between them is left to whoever reads the table: 1 &
        ' EticMain(23) gives "1 seconde", while 30 & EticMain(24) gives "30 secondes".
        EticMain(17) = "Cliquez ici pour arrê" & ChrW(144) & "ter"
        EticMain(18) = "... patientez ... "
        EticMain(19) = "CHARGEMENT DES DONNEES"
        ' This entry starts and ends with a space, so it can sit between two other pieces of text
        ' without running into them.
        EticMain(20) = "Accè" & ChrW(143) & "s"
        EticMain(21) = "Port "
        EticMain(22) = " Situation "

        EticMain(23) = " seconde"
        EticMain(24) = " secondes"
        EticMain(25) = " minutes "

        EticMain(26) = " Prochain enregistrement : "
        EticMain(27) = "aucun port disponible"
        EticMain(28) = "SOLAIRE"
        ' This entry and the next one bracket a number. Joining them gives a sentence, for example
        ' "Il y a eu " & 3 & " erreurs consécutives." yields "Il y a eu 3 erreurs consécutives."
        ' The trailing space here and the leading space in the next entry are both needed.
        EticMain(29) = "Il y a eu "
        EticMain(30) = " erreurs consécutives."
        EticMain(31) = "Quitter ?"
        ' The entry ends with a space so that an error number appended right after it stays
        ' separated, for example "Données RX - Erreur n. 7".
        EticMain(32) = "Données RX - Erreur n. "
        EticMain(33) = "Mauvais : "
        EticMain(34) = " caractè" & ChrW(143) & "res"
        ' The three source names are padded with trailing spaces to a similar width, so that
        ' values placed after them start near the same column. Keep the padding when the wording
        ' changes.
        EticMain(35) = "LIGNE        "
        EticMain(36) = "BATTERIE     "
        EticMain(37) = "SOLAIRE       "
        EticMain(38) = "Changé"
        EticMain(39) = "NON VALIDE"
        EticMain(40) = "Ligne "
        EticMain(41) = "Donnée Ligne : "
        EticMain(42) = "Erreur "
        EticMain(43) = "Info de l onduleur "
        EticMain(44) = "MIVOBEX - INFO ALARME "
        EticMain(45) = " depuis "
        EticMain(46) = "Code "
        EticMain(47) = "Reset "
        ' The line continuation joins two literals into one value. The double vbNewLine leaves a
        ' blank line between the problem and the advice when the text is shown in a multi-line
        ' box.
        EticMain(48) = "MIVOBEX - RESET WARNING "
        EticMain(49) = " NON Encodé"
        EticMain(50) = "ECRITURE_"
        EticMain(51) = "Fichier "
        EticMain(52) = "créé"
        EticMain(53) = "Bon travail avec "
        EticMain(54) = " NON créé"
        EticMain(55) = "Contactez l auteur SVP"
        EticMain(56) = "Problè" & ChrW(143) & "me pour se connecter à l onduleur" & vbNewLine & vbNewLine _
            & "Vérifez le port COM svp"
        EticMain(57) = "SCT Erreur - MIVOBEX version périmée - Contactez l auteur SVP"
        ' The slot is set to an empty string before the &= lines append to it. Without this reset,
        ' a second call would append the two lines again after the text left by the first call,
        ' and the message would appear twice.
        EticMain(58) = ""
        EticMain(58) &= "En cliquant sur OK, vous afficherez le MENU SETUP " & vbNewLine
        EticMain(58) &= "pour paramétrer le port serie ou USB afin de communiquer avec l onduleur" & vbNewLine
        EticMain(59) = "PREMIERE INSTALLATION"
        ' NumeroVersione is read once, when this line runs, so the stored text is a snapshot of
        ' that value. The entry ends with a space after the last word, so anything appended next
        ' stays separated from it.
        EticMain(60) = "Contactez l auteur SVP" & vbNewLine & vbNewLine _
            & "Version " & NumeroVersione & " de MIVOBEX" & vbNewLine & "ne supporte pas le firmware "
        EticMain(61) = "Fichier DEMO absent " & vbNewLine & "Contactez l auteur SVP"
        ' ValoreDefaultDifferente is copied into the text at call time. If that variable changes
        ' afterwards, this label keeps the old value until the routine runs again.
        EticMain(62) = " Les paramè" & ChrW(143) & "tres de configuration sont différents des valeurs par défaut : " & ValoreDefaultDifferente & " "
        EticMain(63) = "PIDC Erreur - Vous n avez pas la permission d utiliser ce software - Contactez l auteur SVP"
        EticMain(64) = "Bienvenue "
        EticMain(65) = "Attendez svp"
        EticMain(66) = "Numéro de série absent à cause d une mauvaise connexion à l onduleur" & vbNewLine & vbNewLine _
            & "Vérifiez le port COM "
        EticMain(67) = " météo "
        EticMain(68) = " travail en cours "
        EticMain(69) = "Des fichiers sont absents" & vbNewLine & vbNewLine & "Refaites une installation compl" & ChrW(143) & "ète SVP"
        EticMain(70) = "Heures"
        ' The greeting embeds NumeroVersione at call time, like entry 60, and ends with a space.
        EticMain(71) = "Bienvenue dans Mivobex " & NumeroVersione & " "
        EticMain(72) = "... chargement des données attendez ..."
        EticMain(73) = "non disponible"

        EticMain(74) = "INVERTER NON DETECTE SUR L USB"
        EticMain(75) = "Commande encoding non disponible"
        ' The ChrW(157) piece sits between two literal fragments and is part of the displayed
        ' text. Keep it in place when editing.
        EticMain(76) = "FrameWork 3.5 ou" & ChrW(157) & " supérieur non installé - Mivobex va se fermer"

        EticMain(77) = "disponible"

        EticMain(78) = "Absence de réseau local"
        EticMain(79) = "Rétablissement du réseau local"
        EticMain(80) = "Absence d internet"
        EticMain(81) = "Rétablissmement d internet"
        EticMain(82) = "Réseau local disponible"
        EticMain(83) = "Internet disponible"
        EticMain(84) = "SERVEUR NTP NON CONFIGURE"
        ' Entries 85 to 88 each hold one sentence of the same notice, in separate slots. Each slot
        ' can therefore be shown or joined on its own, and the order of the indices gives the
        ' order of the sentences.
        EticMain(85) = "Les graphiques peuvent contenir de mauvaises informations à cause d une mauvaise synchronisation de l heure."
        EticMain(86) = "Cependant il est grandement recommandé d activer la synchronisation automatique de l heure au serveur NTP. "
        EticMain(87) = "En cliquant sur YES vous pourrez avoir plus d information sur la configuration de la mise à jour automatique."
        EticMain(88) = "En cliquant sur NO Mivobex continuera de fonctionner mais des erreurs dans les graphiques sont possibles."

        EticMain(89) = "Est disponible MIVOBEX"
        EticMain(90) = "Connectez vous sur LUCIFORUM pour des informations et téléchargement"
        EticMain(91) = "Pic Volts"
        EticMain(92) = "Pic Watt"

        EticMain(93) = "Main firmware version reading impossible " & vbNewLine & vbNewLine _
                & "Check communication from pc to inverter"

        EticMain(94) = "Peaks"

        EticMain(95) = "NOT ALLOWED"
        EticMain(96) = "Mivobex only runs on Windows 10"

        EticMain(97) = "Since January 14, 2020, Microsoft will no longer provide security updates or support for PCs with Windows 7" & vbNewLine _
            & "So, if you continue to use Windows 7, your PC will still work, but it may become more vulnerable to security risks." & vbNewLine
        EticMain(98) = "Starting from September 1st 2020, Mivobex will run only on Windows 10." & vbNewLine & vbNewLine & "Would you like to continue?"
        EticMain(99) = "MIXED"
        ' InverterCloud is converted and appended when this line runs. A cloud number assigned
        ' after the call does not appear in the label until the routine runs again.
        EticMain(100) = "Cloud number: " & InverterCloud

        EticMain(101) = "Forum"

        '================================================================ Setup--------------------
        EticSetup(1) = "  La nouvelle configuration sera disponible au prochain démarrage." & vbNewLine
        EticSetup(1) &= " Les graphiques ont besoins de quelques secondes pour " & ChrW(144) & "être raffraichis"
        EticSetup(2) = "Mise à jour du SETUP"
        EticSetup(3) = " Autorun "
        EticSetup(4) = " Perte de ligne "
        EticSetup(5) = " Flash d erreur "

        EticSetup(6) = " Positionnement "
        EticSetup(7) = " Ajustement "
        EticSetup(8) = " Quantité de Batteries "
        EticSetup(9) = " Couleurs du Graph "
        EticSetup(10) = " Enregistrement des données "
        EticSetup(11) = " Language "
        EticSetup(12) = "Nom sur le réseau"
        EticSetup(13) = " Label "
        EticSetup(14) = "Alarme toute les"
        EticSetup(15) = "NBR d erreurs pour faire clignoter l icone"
        EticSetup(16) = "Sauvegarde"
        EticSetup(17) = "Pic Batterie "
        EticSetup(18) = "Pic Temperature"
        EticSetup(19) = "Pic Panneaux"
        EticSetup(20) = "Sortie"
        EticSetup(21) = "Utilisation LIGNE"
        EticSetup(22) = "Utilisation BATTERIE"
        EticSetup(23) = "Utilisation SOLAIRE"
        EticSetup(24) = "Enregistrement avant de quitter"
        EticSetup(25) = "Param" & ChrW(143) & "tères de seuil"
        EticSetup(26) = "Voulez vous réinitialiser les couleurs par défaut ?"
        EticSetup(27) = "Max autorisé est de 999"
        EticSetup(28) = "Nbr"
        EticSetup(29) = "database périmée"
        EticSetup(30) = "Nombre d onduleurs"

        EticSetup(31) = "SVP pour un fonctionnement correcte du Threshold C" & vbNewLine _
            & " vous devez cocher POP dans le menu horloge"

        EticSetup(32) = "THRESHOLD C"
        EticSetup(33) = "Surligné"
        EticSetup(34) = " Threshold C "
        EticSetup(35) = " Communication "
        EticSetup(36) = " Energie Fournie "

        EticSetup(37) = " Ampè" & ChrW(143) & "res Threshold C "
        EticSetup(38) = " Volt Hertz Decimales "

        EticSetup(39) = " IoT Reset "
        EticSetup(40) = " Volt Onduleur "
        EticSetup(41) = " port graphique "
        EticSetup(42) = " nom du chargeur "
        EticSetup(43) = " db date generale "
        EticSetup(44) = "port Com "

        ' The same word is stored at indices 45 and 47. The slots are independent, so editing one
        ' leaves the other unchanged.
        EticSetup(45) = "Activé"

        EticSetup(46) = "Min"

        EticSetup(47) = "Activé"

        EticSetup(48) = "Premier enregistrement disponible"

        EticSetup(49) = "Date définie"

        EticSetup(50) = "notification" & vbNewLine & "d ALARME"
        EticSetup(51) = "Non Activé"
        EticSetup(52) = "Couleur"
        EticSetup(53) = "Démarrer MIVOBEX avec Windows"
        EticSetup(54) = "Se connecter à l'INVERTER au démarrage de MIVOBEX"
        EticSetup(55) = "Configuration changée. Redémarrez MIVOBEX SVP"
        EticSetup(56) = "Graphique dynamique"
        EticSetup(57) = "Addition totale"
        EticSetup(58) = "Mivobex doit ê" & ChrW(144) & "tre exécuté en administrateur" & vbNewLine _
             & "Infos sur le forum or www.inverter-monitor.example -> FAQ"
        EticSetup(59) = "Syst" & ChrW(143) & "ème"
        EticSetup(60) = "Périme"

        EticSetup(61) = "VIP USER"

        EticSetup(62) = "NON DISPONIBLE"

        EticSetup(63) = "SOUSCRIPTION"

        EticSetup(64) = "Durée"

        EticSetup(65) = "Renouvelement"
        ' The page number in the text is the index minus 65, so index 68 shows "PAGE 3". Adding a
        ' page means taking index 71 onward, which the next group already occupies.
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
        ' The vbNewLine inside this short caption splits it onto two lines wherever the text is
        ' shown as a multi-line caption.
        EticSetup(79) = "BATTERY" & vbNewLine & "EQ"

        '================================================================ Parameters---------------
        EticParam(1) = "Priorité source Chargeur"
        EticParam(2) = "Priorité source de sortie"
        EticParam(3) = "Input voltage range"
        EticParam(4) = "Batterie type"
        EticParam(5) = "Batterie re-charge voltage"
        EticParam(6) = "Batterie re-discharge voltage"
        EticParam(7) = "Batterie under voltage"
        EticParam(8) = "Batterie BULK voltage"
        EticParam(9) = "Batterie FLOAT voltage"
        EticParam(10) = "Max AC courant de charge"
        EticParam(11) = "Max TOT courant de charge"
        EticParam(12) = "PV power balance"
        EticParam(13) = " BUZZER"
        EticParam(14) = " OVERLOAD BYPASS"
        EticParam(15) = "ALARM PRIMARY SOURCE INTERRUPT"
        EticParam(16) = " OVER TEMPERATURE RESTART"
        EticParam(17) = " OVERLOAD RESTART"
        EticParam(18) = " FAULT CODE RECORD"
        EticParam(19) = "FLAG" & vbNewLine & "Parameters"

        ' Three consecutive choice lists follow: battery types at 20 to 22, output source
        ' priorities at 23 to 25 and charger sources at 26 to 27. Turning a position in a list
        ' into a slot means adding that list's starting offset, so the second output priority is
        ' EticParam(24).
        EticParam(20) = "FLOODED"
        EticParam(21) = "CUSTOMIZED"
        EticParam(22) = "APPLIANCE"

        EticParam(23) = "UTILITY first"
        EticParam(24) = "SOLAR first"
        EticParam(25) = "SBU first"

        EticParam(26) = "SOLAR + UTILITY"
        EticParam(27) = "SOLAR only"

        EticParam(28) = " Attendez svp ..."
        EticParam(29) = "Paramè" & ChrW(143) & "tres Volt & Ampè" & ChrW(143) & "re"
        EticParam(30) = "Erreur de Communication"
        EticParam(31) = "Paramè" & ChrW(143) & "tres" & vbNewLine & "VOLT AMPERE"
        EticParam(32) = " .... attendez svp "
        EticParam(33) = " secondes .... "
        EticParam(34) = "LECTURE SEULEMENT"
        EticParam(35) = " Utilisez le menu HORLOGE pour paramétrer les valeurs "
        EticParam(36) = "Sel."
        EticParam(37) = "Check Heure"
        EticParam(38) = " AFFICHER LES LUMIERES"
        ' As with the other multi-line entries, the opening = resets the slot before the two &=
        ' lines append. Each line ends with vbNewLine except the last one.
        EticParam(39) = " OFF - L INVERTER ne fera que charger les batteries" & vbNewLine
        EticParam(39) &= " ON - L INVERTER chargera les batteries et alimentera le réseau, si le soleil est présent " & vbNewLine
        EticParam(39) &= " VALEUR RECOMMANDEE ===> ON "

        '================================================================ Exit---------------------
        EticExit(1) = "SAVEGARDE"
        EticExit(2) = "des données "
        EticExit(3) = "Merci pour votre utilisation"
        EticExit(4) = "... attendez que le programme ferme ..."

        '================================================================ Graph--------------------
        EticGiorno(1) = "Utilisation quotidienne du Graph"
        EticGiorno(2) = "Consommation de  "
        EticGiorno(3) = "Sortie"

        '================================================================ Help---------------------
        EticHelp(1) = "aide INTERNE"
        EticHelp(2) = "Recharger la page"
        EticHelp(3) = "Quitter"

        '================================================================ Log----------------------
        EticLog(1) = "LOG d erreurs Et d enregistrements"
        EticLog(2) = "Effacer LOG"
        EticLog(3) = "Enregistrement"
        EticLog(4) = "Enregistrements du Jour"
        EticLog(5) = "Erreurs"
        EticLog(6) = "Erreurs du jour"
        EticLog(7) = "Alarmes"
        EticLog(8) = "Alarmes du Jour"
        EticLog(9) = "Mails du jour"
        ' The column header is one string of seven fields separated by "|". Splitting it on that
        ' character gives the names in order: NBR, JOUR, HEURE, SECTION, TYPE, MESSAGE and AUTRE
        ' INFO, with the spaces around JOUR kept.
        EticLog(10) = "NBR| JOUR |HEURE|SECTION|TYPE|MESSAGE|AUTRE INFO"
        EticLog(11) = "Aucune donnée pour votre demande"
        EticLog(12) = "LOG des évè" & ChrW(143) & "nements"
        ' The empty assignment restarts the slot before the three &= lines build the confirmation
        ' text, so rerunning the routine does not duplicate it.
        EticLog(13) = ""
        EticLog(13) &= "ATTENTION !!!" & vbNewLine
        EticLog(13) &= "Toutes les données enregistrées jusque ici seront effacées." & vbNewLine & vbNewLine
        EticLog(13) &= "Est ce que vous voulez poursuivre ?"
        EticLog(14) = "EFFACEMENT DES LOG"
        ' This is built the same way as entry 13: the slot is reset first, then four &= lines
        ' append the text.
        EticLog(15) = ""
        EticLog(15) &= "Avant l effacement, une copie des fichiers originaux" & vbNewLine
        EticLog(15) &= "seront sauvegardés" & vbNewLine
        EticLog(15) &= "Il est toujours possible d annuler et de quitter" & vbNewLine & vbNewLine
        EticLog(15) &= "VOULEZ VOUS QUITTER SANS EFFACER LES LOG ?"
        ' Both fragments end with a single quote, so a name appended right after them starts
        ' inside quotes. For example, EticLog(16) & "a.log" gives "copié   'a.log".
        EticLog(16) = "copié   '"
        EticLog(17) = "  vers   '"
        EticLog(18) = "Tous les enregistrements ont été effacés"
        EticLog(19) = "Normal"
        EticLog(20) = "Etendu"


        '================================================================ Alarmes------------------
        EticAllarme(1) = "Alarmes et Défauts"
        EticAllarme(2) = "Inverter fault"
        EticAllarme(3) = "Bus Over"
        EticAllarme(4) = "Bus Under"
        EticAllarme(5) = "Bus Soft Fail"
        EticAllarme(6) = "Line fail"
        EticAllarme(7) = "OPV Short"
        EticAllarme(8) = "Inverter voltage trop faible"
        EticAllarme(9) = "Inverter voltage trop haut"
        EticAllarme(10) = "Over temperature"
        EticAllarme(11) = "Fan locked"
        EticAllarme(12) = "Batterie voltage élevé"
        EticAllarme(13) = "Batterie faible alarme"
        EticAllarme(15) = "Batterie sous chargée"
        EticAllarme(17) = "Surcharge"
        EticAllarme(18) = "Eeprom fault"
        EticAllarme(19) = "Inverter Over Current"
        EticAllarme(20) = "Inverter Soft Fail"
        EticAllarme(21) = "Self Test Fail"
        EticAllarme(25) = "Battery Short"
        EticAllarme(26) = "Power limit"
        ' Indices 27 to 38 repeat a four-entry pattern for channels 1, 2 and 3. The slot is 27 + 4
        ' × (channel − 1) + k, where k runs from 0 to 3 for voltage high, overload fault, overload
        ' warning and battery too low. For example, overload warning on channel 2 is 27 + 4 + 2 =
        ' 33.
        EticAllarme(27) = "PV voltage high 1"
        EticAllarme(28) = "MPPT overload fault 1"
        EticAllarme(29) = "MPPT overload warning 1"
        EticAllarme(30) = "Battery too low to charge 1"
        EticAllarme(31) = "PV voltage high 2"
        EticAllarme(32) = "MPPT overload fault 2"
        EticAllarme(33) = "MPPT overload warning 2"
        EticAllarme(34) = "Battery too low to charge 2"
        EticAllarme(35) = "PV voltage high 3"
        EticAllarme(36) = "MPPT overload fault 3"
        EticAllarme(37) = "MPPT overload warning 3"
        EticAllarme(38) = "Battery too low to charge 3"
        EticAllarme(50) = "Normal Bypass"
        EticAllarme(51) = "Threshold C Bypass"
        EticAllarme(52) = "Bulk-Float"
        EticAllarme(53) = "Lucicloud lien"
        ' The text ends with a comparison sign after padding spaces, so whatever value is appended
        ' reads as the limit.
        EticAllarme(54) = "Batterie   <"
        EticAllarme(55) = "BMV Alarm"

        '================================================================ Notifications------------
        EticNotifiche(1) = "Notification Setup"
        EticNotifiche(2) = "Test MAIL envoyé" & vbNewLine _
            & "Si tout fonctionne vous devriez recevoir un email de confirmation"
        EticNotifiche(3) = "Test NOTIFICATION PUSH envoyé" & vbNewLine _
            & "Si tout fonctionne vous devriez recevoir un push de notification"
        ' Indices 4 to 9 are skipped. This body resets the slot with = and then appends to it.
        ' InverterOwner and NumeroVersione are read at the moment of the call, so both must be set
        ' first, or the greeting is built from their earlier values.
        EticNotifiche(10) = "Bonjour " & InverterOwner & " !!" & vbNewLine & vbNewLine
        EticNotifiche(10) &= "Si vous recevez ce mail cela veut dire que "
        EticNotifiche(10) &= "la configuration des param" & ChrW(143) & "tères MAIL a été effectuée correctement." & vbNewLine & vbNewLine
        EticNotifiche(10) &= "Bon travail avec MIVOBEX " & NumeroVersione

        ' This is built like entry 10 but for the push test. It also takes InverterOwner and
        ' NumeroVersione at call time.
        EticNotifiche(11) = "Bonjour " & InverterOwner & " !!" & vbNewLine & vbNewLine
        EticNotifiche(11) &= "Si vous recevez ce mail cela veut dire que "
        EticNotifiche(11) &= "la configuration des param" & ChrW(143) & "tères NOTIFICATION PUSH a été effectuée correctement.." & vbNewLine & vbNewLine
        EticNotifiche(11) &= "Bon travail avec " & vbNewLine & "MIVOBEX " & NumeroVersione

        EticNotifiche(12) = "Afficher toutes les alarmes"
        EticNotifiche(13) = "Envoyer e-mail"
        EticNotifiche(14) = "Envoyer à Luciapp"
        EticNotifiche(15) = "Test"
        EticNotifiche(16) = "Notifications à envoyer"
        ' The allowed ranges are written as literal numbers inside the messages. They do not
        ' follow any numeric limit, so if the accepted range changes, these texts must be edited
        ' by hand to match.
        EticNotifiche(17) = "La valeur doit ê" & ChrW(144) & "tre entre 40 and 59.9 volt"
        EticNotifiche(18) = "La valeur doit " & ChrW(144) & "être entre 20 and 29.9 volt"

        EticNotifiche(19) = "Alarme 54 Erreur - batterie threshold"
        EticNotifiche(20) = "L adresse mail ne peut pas " & ChrW(144) & "être celle par défaut"

        '================================================================ Clock------------
        EticOrologio(1) = "Timer"
        EticOrologio(2) = " Paramè" & ChrW(143) & "tres de Output Source Priority - POP "
        EticOrologio(3) = " MAINTENANT "
        EticOrologio(4) = "Activé"
        EticOrologio(5) = " Paramè" & ChrW(143) & "tres de Priorité Chargeur - PCP "

        EticOrologio(6) = "TOUJOURS Activé"
        EticOrologio(7) = "THRESHOLD Activé"
        EticOrologio(8) = "La valeur MAX doit ê" & ChrW(144) & "tre plus grande que la valeur MIN"
        EticOrologio(9) = "La valeur MIN doit ê" & ChrW(144) & "tre plus faible que la valeur MAX"
        EticOrologio(10) = "Pour un bon fonctionnement du Threshold C" & vbNewLine _
      & "POP doit ê" & ChrW(144) & "tre activé"
        EticOrologio(11) = "Ce param" & ChrW(143) & "ètre ne peut ê" & ChrW(144) & "tre modifié vers PCP utility pour charger la batterie"
        ' The one-letter codes in 12 and 13 are explained by the legend in 16 and 17. Changing a
        ' letter in one place without the other leaves the legend inconsistent.
        EticOrologio(12) = "A"
        EticOrologio(13) = "T"
        EticOrologio(14) = " Paramè" & ChrW(143) & "trer la priorité de l output source - POP "
        EticOrologio(15) = " Paramè" & ChrW(143) & "trer la priorité du chargeur - PCP "
        EticOrologio(16) = " A  = Always"
        EticOrologio(17) = " T  = Threshold"

        EticOrologio(18) = "Voltage Batterie actuelle"
        EticOrologio(19) = "THRESHOLD VOLT"

        EticOrologio(20) = " Loads are powered by inverter in the day, by grid in the night, (twilight function) "
        EticOrologio(21) = " Loads are powered by sun first, then by battery, then by grid "
        EticOrologio(22) = " Loads are powerd bt grid only  "

        EticOrologio(23) = " Battery charge by sun if sun is available - Battery charge by grid if sun is not available "
        EticOrologio(24) = " Battery charge always by grid. If sun is available, charge is grid-sun together "
        EticOrologio(25) = " Battery charge always by sun "
        EticOrologio(26) = " Battery charge always by grid "

        '================================================================ Procon-------------------
        EticProcon(1) = "Production et Consommation"
        EticProcon(2) = "Production"
        EticProcon(3) = "Générale"
        EticProcon(4) = "Consommation"
        EticProcon(5) = "Journali" & ChrW(143) & "ère"
        EticProcon(6) = "Partielle "
        EticProcon(7) = " de "
        EticProcon(8) = "TOTAL Général"
        EticProcon(9) = "depuis "
        EticProcon(10) = "Général "

        EticProcon(11) = "Barrils"
        EticProcon(12) = "Arbres"
        EticProcon(13) = "Rend."

        EticProconTot(1) = " Production et Consommation générale"
        EticProconTot(2) = "Total général depuis "
        EticProconTot(3) = "CONSO TOT"
        EticProconTot(4) = "CONSO OND"
        EticProconTot(5) = "PRODUCTION"
        EticProconTot(6) = "LIGNE"
        EticProconTot(7) = "BATTERIE"
        EticProconTot(8) = "SOLAIRE"
        EticProconTot(9) = " Echelle "
        EticProconTot(10) = "Sortie"

        EticProconTot(11) = "Sélection DATES"
        EticProconTot(12) = "DATE de début"
        EticProconTot(13) = "DATE de fin"
        EticProconTot(14) = "Confirmez"
        EticProconTot(15) = "total HIER"
        EticProconTot(16) = "total SEMAINE"
        EticProconTot(17) = "total MOIS"
        EticProconTot(18) = "   jusqu à aujourd hui"
        EticProconTot(19) = "La date de fin doit ê" & ChrW(144) & "tre aprè" & ChrW(143) & "s la date de début"
        EticProconTot(20) = "MAUVAISE DATE"
        ' These fragments frame a date range. " Total général de   " & X & "  à  " & Y gives "
        ' Total général de   X  à  Y", and the spaces inside each fragment set the gaps.
        EticProconTot(21) = " Total général de   "
        EticProconTot(22) = "  à  "
        EticProconTot(23) = " Total général pour aujourd hui   "
        EticProconTot(24) = "  La premiè" & ChrW(143) & "re DATE disponible est "
        EticProconTot(25) = "Compteur TOTAL"
        EticProconTot(26) = "Rend."
        EticProconTot(27) = "Pertes"
        EticProconTot(28) = "Hier"
        EticProconTot(29) = "Semaine derniè" & ChrW(143) & "re"
        EticProconTot(30) = "Mois dernier"
        EticProconTot(31) = "Aujourd hui"
        EticProconTot(32) = "TOTAL Aujourd hui"
        EticProconTot(33) = "CHARGE EDF"
        EticProconTot(34) = "Début de prise en compte"
        EticProconTot(35) = "Total MOIS en COURS"
        EticProconTot(36) = "BARRILS"
        EticProconTot(37) = "ARBRES"
        EticProconTot(38) = "REND."


        '================================================================ Tool---------------------
        EticTool(1) = " Commande Directe "
        EticTool(2) = " Commande de réglage "
        EticTool(3) = "ENVOYER"
        EticTool(4) = "Impossible d ouvrir le port COM"
        EticTool(5) = "LOG envoyés dans le Presse Papier"
        EticTool(6) = ""
        ' This assignment, not the empty one just above, gives the slot its starting text. The two
        ' &= lines after it then append the rest.
        EticTool(6) = "... ATTENTION ... " & vbNewLine
        ' The parentheses around the last two pieces do not change the result. Concatenation gives
        ' the same string with or without them.
        EticTool(6) &= "L ouverture de cette fen" & ChrW(144) & "tère arrê" & (ChrW(144) & "te l enregistrement des données graphiques") & vbNewLine
        EticTool(6) &= "Dè" & ChrW(143) & "s que vous avez fini, revenez au menu principal svp"
        EticTool(7) = "Presse Papier vide"
        EticTool(8) = "NETTOYER"

        '================================================================ Stat---------------------
        EticStat(1) = "Stats"
        EticStat(2) = "Patientez svp - Chargement des données ..."
        EticStat(3) = "Jour du mois en cours"
        EticStat(4) = "Mois de l année en cours"
        EticStat(5) = " Légende "
        EticStat(6) = "Pic Mensuel"
        EticStat(7) = "Mensuel"
        EticStat(8) = "Quotidien"
        EticStat(9) = "BATTERIE Quotidienne"

        EticStat(10) = "TEMPERATURE Mensuelle"
        EticStat(11) = "PIC Mensuel"

        EticStat(12) = "Choisissez le mois"
        EticStat(13) = "Choisissez le jour"
        EticStat(14) = "   PIC TEMPERATURE - "
        EticStat(15) = "   PIC PANNEAUX - "
        EticStat(16) = "   PIC PRODUCTION ET CONSOMMATION - "
        EticStat(17) = "   QMOD MENSUEL  - "
        EticStat(18) = "   VOLT BATTERIE  -  "
        ' Indices 19 to 25 hold the weekday initials from Monday to Sunday, so a day numbered 1
        ' for Monday is at index 18 + day. Wednesday (3), for example, is at 21. Indices 20 and 21
        ' both hold "M", so the letter alone does not identify the day.
        EticStat(19) = "L"
        EticStat(20) = "M"
        EticStat(21) = "M"
        EticStat(22) = "J"
        EticStat(23) = "V"
        EticStat(24) = "S"
        EticStat(25) = "D"

        EticStat(26) = "Rend. Annuel"
        EticStat(27) = "   Pic Rend. - "


        ' The month abbreviations run from January at 28 to December at 39, so month m is at 27 +
        ' m. March (3) is therefore at 30, "MAR".
        EticStat(28) = "JAN"
        EticStat(29) = "FEV"
        EticStat(30) = "MAR"
        EticStat(31) = "AVR"
        EticStat(32) = "MAI"
        EticStat(33) = "JUN"

        EticStat(34) = "JUI"
        EticStat(35) = "AOU"
        EticStat(36) = "SEP"
        EticStat(37) = "OCT"
        EticStat(38) = "NOV"
        EticStat(39) = "DEC"
        EticStat(40) = "  Il n y a pas de données en rapport ˆ "
        EticStat(41) = "   PRODUCTION  -  "

        EticStat(42) = "PRODUCTION Jour"

        EticStat(43) = "   PRODUCTION 3 PV -  "

        ' The second entry ends with a space so that a port number appended to it stays separated,
        ' for example "web server démarré : port 8080".
        EticStat(44) = "web server non démarré "
        EticStat(45) = "web server démarré : port "

        EticStat(46) = "Load management"
        EticStat(47) = "Hebdo"

        EticStat(48) = "Graph"
        EticStat(49) = "Type de graph"
        EticStat(50) = "Période"


        '================================================================ MsgBox-------------------
        EticMsgBox(1) = "OUI"
        EticMsgBox(2) = "NON"
        EticMsgBox(3) = "OK"

        '================================================================ Web----------------------
        EticWeb(1) = "WEB"
        EticWeb(2) = "MATIN"
        EticWeb(3) = "SOIR"
        EticWeb(4) = "VOLTAGE"
        EticWeb(5) = "CHARGE BATTERIE"

        EticWeb(6) = "TYPE DE CHARGE"
        EticWeb(7) = "MAINTENANT"
        EticWeb(8) = "POURCENT"
        EticWeb(9) = "DEPUIS BATTERIE"
        EticWeb(10) = "Image absente ou mauvaise dans "


        '================================================================ Ret USB------------------
        EticUSB(1) = "ONDULEUR NON TROUVE"
        EticUSB(2) = "connexion USB"

        '================================================================ IoT----------------------
        EticIOT(1) = "Section IoT"
        EticIOT(2) = "Attendez la connexion avec la carte relais"
        EticIOT(3) = "Action"
        EticIOT(4) = "ON"
        EticIOT(5) = "OFF"
        EticIOT(6) = "Status"
        EticIOT(7) = "Activé"
        EticIOT(8) = "Choix"
        ' The number printed at the start of each IoT choice does not follow the slot index.
        ' Choice 1 is at 9, 2 at 10, 3 at 29, 4 at 35, 5 at 36, 6 at 43, 7 at 44, 8 at 57, 9 at
        ' 58, 10 at 70 and 99 at 37. A lookup by choice number must therefore go through this
        ' mapping.
        EticIOT(9) = "1. Surplus"
        EticIOT(10) = "2. Twilight"
        EticIOT(11) = "Contrôle MANUEL"
        EticIOT(12) = "Lien"
        EticIOT(13) = " DESACTIVE "
        EticIOT(14) = "EDF"
        EticIOT(15) = "BATTERIE"
        EticIOT(16) = "SOLAIRE"
        EticIOT(17) = "SURCHARGE"
        ' Entries 19 and 21 hold the same text. Each LED slot is independent, so changing one
        ' leaves the other as it is.
        EticIOT(18) = "Led  ROUGE"
        EticIOT(19) = "Led  VERTE"
        EticIOT(20) = "Led  ORANGE"
        EticIOT(21) = "Led  VERTE"
        ' The vbNewLine breaks make this label three lines. The next entry is built the same way,
        ' and each ends with a comparison word so that a threshold value can follow.
        EticIOT(22) = "OFF si" & vbNewLine & "LA CONSOMMATION BATTERIE" & vbNewLine & " est plus que"
        EticIOT(23) = "ON si" & vbNewLine & "LE VOLTAGE DES PANNEAUX" & vbNewLine & "est moins que"
        EticIOT(24) = "Type de LED"
        EticIOT(25) = "4 singles"
        EticIOT(26) = "1 RGB"
        EticIOT(27) = "Threshold W"
        EticIOT(28) = "Device Setup"
        EticIOT(29) = "3. Température INVERTER"
        EticIOT(30) = "LIGNE"
        EticIOT(31) = "BATT"
        EticIOT(32) = "SOLAIRE"
        EticIOT(33) = "OVER"
        EticIOT(34) = "TEST DE CONNEXION"
        EticIOT(35) = "4. Bulk / Float"
        EticIOT(36) = "5. 220 / 0"
        EticIOT(37) = "99. -- pas utilisé --"
        EticIOT(38) = " Température INVERTER"
        EticIOT(39) = "EXTERNAL FAN"
        EticIOT(40) = "ON si plus que"
        EticIOT(41) = "OFF si moins que"
        EticIOT(42) = "degrés"
        EticIOT(43) = "6. EDF / Bat-Sol"
        EticIOT(44) = "7. Red POP"
        EticIOT(45) = "Réseau non disponible - le menu IoT sera désactivé"
        EticIOT(46) = "Durée"
        EticIOT(47) = "CONSOMMATION BATTERIE"
        EticIOT(48) = "OFF si sup"
        EticIOT(49) = " TWILIGHT "
        EticIOT(50) = "ON si inf"
        EticIOT(51) = "FAN"
        EticIOT(52) = "OFF si inf"
        EticIOT(53) = "ON si sup"
        EticIOT(54) = "Erreur de connection"
        EticIOT(55) = "Connecté"
        EticIOT(56) = " Température TEMPRUM "
        EticIOT(57) = "8. Température TEMPRUM"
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


        '================================================================ Mess---------------------
        'this is for the message of the start of Mivobex
        EticMess(1) = "... Attendez svp ..."

        '================================================================ Backup-------------------
        EticBackup(1) = "Disque"
        EticBackup(2) = "Chemin complet de sauvegarde"
        EticBackup(3) = "Fichier MDB"
        EticBackup(4) = " NOUVEAU répertoire "
        EticBackup(5) = "Créé"
        EticBackup(6) = " SAUVEGARDE Activée"
        EticBackup(7) = "Sauvegarder Maintenant"
        EticBackup(8) = "Chemin Sauvegarde non trouvé" & vbNewLine & vbNewLine
        EticBackup(8) &= "Créé un nouveau svp"
        EticBackup(9) = "Voulez vous créer un nouveau répertoire ?"
        EticBackup(10) = "Sauvegarde"
        EticBackup(11) = " Back_up automatique effectué quotidiennement ˆ 00:00 "
        EticBackup(12) = "... Echec de Sauvegarde ..."
        EticBackup(13) = "... Sauvegarde effectuée ..."

        '================================================================ Infos--------------------
        EticInfo(1) = "Résolution insuffisante - Min. 1024 X 768"
        EticInfo(2) = "Marque"
        EticInfo(3) = "Info Systè" & ChrW(143) & "me"
        EticInfo(4) = "Operative Systè" & ChrW(143) & "me"
        EticInfo(5) = "Numéro de série"
        EticInfo(6) = "Mémoire"

        '================================================================ Grafici_Dinamici---------
        EticGraDin(1) = "Graphiques dynamiques"


        '================================================================ Impianto---------
        EticImpianto(1) = "Systè" & ChrW(143) & "me solaire"
        EticImpianto(2) = "Marque et type d Inverter"
        EticImpianto(3) = "Puissance totale panneaux en Watt"
        EticImpianto(4) = "Quantité de batteries pour chaque rangée"
        EticImpianto(5) = "Total batteries Ampère/h"
        EticImpianto(6) = "Valeur C10"
        EticImpianto(7) = "Seul des nombres sont autorisés"
        EticImpianto(8) = "Nombres de rangées de batteries"

        '================================================================ EQ---------
        EticEQ(1) = "Egalisation"
        ' The limits and the step of 5 are literal text and must be updated by hand if the
        ' accepted input changes.
        EticEQ(2) = "Seulement 3 digits de 0 à 900 - étape 5"

        EticEQ(3) = "Arrondi à"
        EticEQ(11) = "Durée d activation"
        EticEQ(12) = "Heure d activation"
        EticEQ(13) = "Interval d activation"
        EticEQ(14) = "Courant Charge Max"
        EticEQ(15) = "Jours restants"
        EticEQ(16) = "Voltage d Egalisation"
        EticEQ(17) = "Temps d Absorption"
        EticEQ(18) = "Egalisation Terminée"
        EticEQ(19) = "Activation Immédiate"
        EticEQ(20) = "parameters"
        EticEQ(21) = "EQ management"
        EticEQ(22) = "Next eq in (hour)"

        '================================================================ BMV 702--------------------
        EticBMV(17) = "Generale"
        EticBMV(18) = "Historique batterie ppale"
        EticBMV(19) = "Historique batterie starter"
        EticBMV(20) = "Autres Statistiques"

        EticBMV(21) = "Batterie Ppale volt"
        EticBMV(22) = "Batterie Starter volt"
        EticBMV(23) = "Courant"
        EticBMV(24) = "Energie consommée"
        EticBMV(25) = "Status de charge"
        EticBMV(26) = "Temps restant"

        EticBMV(27) = "Plus forte décharge"

        EticBMV(28) = "Derniè" & ChrW(143) & "re décharge"

        EticBMV(29) = "Profondeur déchrg moyen"
        EticBMV(30) = "Nbr de cycles de charge"
        EticBMV(31) = "Nbr de décharge complè" & ChrW(143) & "te"
        EticBMV(32) = "Cumul Ah/h utilisés"
        EticBMV(33) = "Min Voltage batterie"
        EticBMV(34) = "Max Voltage batterie"
        EticBMV(35) = "Jours depuis chrg complète"
        EticBMV(36) = "Nbr de synchronisations"
        EticBMV(37) = "Nbr low m volt alarme"
        EticBMV(38) = "Nbr high m volt alarme"
        EticBMV(39) = "Nbr low a volt alarme"
        EticBMV(40) = "Nbr high a volt alarme"
        EticBMV(41) = "Min batterie volt"
        EticBMV(42) = "Max batterie volt"
        EticBMV(43) = "Alarme"
        EticBMV(44) = "Relais"
        EticBMV(45) = "GEMINUS - Middle point"
        EticBMV(46) = "Charge"
        EticBMV(47) = "ENERGIE"
        EticBMV(48) = "VOLTS"
        EticBMV(49) = "Première Rangée"
        EticBMV(50) = "Difference"
        EticBMV(51) = "Puissance Inst"
        EticBMV(52) = "Autonomie Batt"
        EticBMV(53) = "Valeurs"
        EticBMV(54) = "Graphiques"
        EticBMV(55) = "dd"
        EticBMV(56) = "su"

        EticBMV(57) = " Cliquez ici pour voir les données du BMV-702 "

        ' These four short strings are patterns of time units built from the day, hour and minute
        ' initials. Keep them exactly as written if any code matches or splits on them.
        EticBMV(58) = "j:h"
        EticBMV(59) = "j"
        EticBMV(60) = "h:m"
        EticBMV(61) = "j:h:m"

        '======-================================================================ Sottoscrizione----------
        EticSottoscrizione(1) = "Renouvellement Souscription"
        EticSottoscrizione(2) = "Coût par mois"
        EticSottoscrizione(3) = "Expiration"
        EticSottoscrizione(4) = "Expiration après renouvellemnt"
        EticSottoscrizione(5) = "Coût TOTAL"
        EticSottoscrizione(6) = "J ai lu les infos de souscription"
        EticSottoscrizione(7) = "Info"
        EticSottoscrizione(8) = "Lisez les infos et payez ensuite avec"
        EticSottoscrizione(9) = "Pas Maintenant" & vbNewLine & vbNewLine & "Je renouvellerai plus tard"
        EticSottoscrizione(10) = "Renouveller par mois"
        EticSottoscrizione(11) = "Laisser l indicateur"
        EticSottoscrizione(12) = "Il suffit de quelques clicks !"
        ' Two vbNewLine breaks split this instruction into three lines.
        EticSottoscrizione(13) = "Choisissez le nombre de mois," & vbNewLine & "Lisez les infos et alors" & vbNewLine & "cliquez sur le Logo PayPal"
        EticSottoscrizione(14) = "Payer avec"
        EticSottoscrizione(15) = "Exit"
        EticSottoscrizione(16) = "La souscription expire"
        EticSottoscrizione(17) = "Un jour de la fin de la souscription"
        EticSottoscrizione(18) = "Souscription expirée"
        EticSottoscrizione(19) = "Cliquez ici pour renouveller"
        EticSottoscrizione(20) = "Yearly cost with discount"
        EticSottoscrizione(21) = "Yearly discount"

        '======-================================================================ Banner Round_Data----------
        EticBannerRD(1) = "information"
        '--------------------------------------------- EGO ------------------
        EticEGO(1) = "Réglage"
        EticEGO(2) = "Activé"
        EticEGO(3) = "Désactivé"
        EticEGO(4) = "Délai démarrage"
        EticEGO(5) = "Désac c.time slot"
        '--------------------------------------------- PARALLEL ------------------
        EticParallel(1) = "PARALLEL"

        '--------------------------------------------- BMS Litio ------------------
        EticLitio(1) = "BMS Litio"


        '--------------------------------------------- Orologio Slot ------------------
        EticOrologioSlot(1) = "Orologio Slot"

    End Sub
End Module
