''' <summary>
''' Holds the program's user-visible texts as program-wide string tables, along with the integer
''' indexes that choose a language. Each table is a two-dimensional array. The first index is the
''' language row, 0 to 3 in the order german, english, french, user. The second index is the item
''' within that group of texts, so a lookup reads like title(selected_language, 0). Assigning
''' selected_language switches every later lookup at once, but nothing in this module refreshes text
''' that is already displayed. The fourth row of every table holds "---" for each item.
''' </summary>
Module languages
''' <summary>
''' The row index that all lookups use. It has no initializer, so it starts at Integer's default of
''' 0, which equals german; until something assigns it, the German row is read. Any value outside 0
''' to 3 makes a table(selected_language, n) access throw IndexOutOfRangeException.
''' </summary>
Public selected_language As Integer
''' <summary>
''' These language row numbers are ordinary Public fields, not constants, so they can be reassigned
''' at runtime. Each value must keep matching the row position of its language in every table below.
''' For example, french = 2 selects the third row, so title(french, 0) reads the third literal.
''' </summary>
Public german As Integer = 0
Public english As Integer = 1
Public french As Integer = 2
''' <summary>
''' user = 3 selects the last row, which in every table of this module contains only "---" entries.
''' </summary>
Public user As Integer = 3

''' <summary>
''' Every table here is a rectangular array built from nested literals, so Visual Basic requires all
''' four rows to list the same number of items. Adding an item to one language means adding it to
''' all four rows, including the "---" row, or the file does not compile. The first three rows of
''' title hold identical strings, so switching among those languages leaves this text unchanged.
''' </summary>
Public title(,) As String = {{"ELRETRA MCM XT Status Display"}, {"ELRETRA MCM XT Status Display"}, {"ELRETRA MCM XT Status Display"}, {"---"}}
''' <summary>
''' Has the same one-column shape as title. Each row has exactly one item, so 0 is the only valid
''' second index; titleServices(english, 1) would throw IndexOutOfRangeException.
''' </summary>
Public titleServices(,) As String = {{"ELRETRA MCM XT Service Console"}, {"ELRETRA MCM XT Service Console"}, {"ELRETRA MCM XT Service Console"}, {"---"}}
Public comport_L(,) As String = {{"COM-Port wählen"}, {"Select COM port"}, {"Sélectionner un port COM"}, {"---"}}
''' <summary>
''' A separate table from comport_L on the line above. The two prompts are read independently, each
''' at column 0, and editing one leaves the other untouched.
''' </summary>
Public comport2_L(,) As String = {{"Bitte zuerst COM-Port wählen"}, {"Please select COM port first"}, {"Veuillez d’abord sélectionner un port COM"}, {"---"}}
Public busaddress_L(,) As String = {{"Busadresse"}, {"Bus address"}, {"Adresse de bus"}, {"---"}}
Public type_L(,) As String = {{"Typ"}, {"Type"}, {"Type"}, {"---"}}
Public status_L(,) As String = {{"SPD Zustand"}, {"SPD status"}, {"Etat du DPS"}, {"---"}}
''' <summary>
''' description_T, title_T and tester_T are entry prompts, each one item per language. Their
''' matching hover texts are separate tables further down, title_tooltip and tester_tooltip, and
''' have different wording.
''' </summary>
Public description_T(,) As String = {{"Bezeichnung eingeben"}, {"Enter description"}, {"Entrer la désignation"}, {"---"}}
Public title_T(,) As String = {{"Anlagenbezeichnung eingeben"}, {"Enter system description"}, {"Entrer la désignation de l’installation"}, {"---"}}
Public tester_T(,) As String = {{"Prüfer eingeben"}, {"Enter tester"}, {"Entrer le testeur"}, {"---"}}


Public service_sub_menu(,) As String = {{"Service Console starten"}, {"Open service console"}, {"Démarrer la console de service"}, {"---"}}
Public service_menu(,) As String = {{"Servicefunktionen"}, {"Service functions"}, {"Fonctionnalités du service"}, {"---"}}
Public help_menu(,) As String = {{"Hilfe"}, {"Help"}, {"Aide"}, {"---"}}
''' <summary>
''' Has two columns. Column 0 is the same word in the first three languages, and column 1 is that
''' language's word for the manual. For example, help_sub_menu(french, 1) yields the French manual
''' entry; column 2 does not exist.
''' </summary>
Public help_sub_menu(,) As String = {{"Info", "Bedienungsanleitung"}, {"Info", "Manual"}, {"Info", "Mode d’emploi"}, {"---", "---"}}
Public project_txt(,) As String = {{"Anlagenbeschreibung"}, {"System description"}, {"Description de l’installation"}, {"---"}}


Public new_B(,) As String = {{"Neues Projekt"}, {"New project"}, {"Nouveau projet"}, {"---"}}
Public load_B(,) As String = {{"Projekt laden"}, {"Load project"}, {"Charger le projet"}, {"---"}}
Public save_B(,) As String = {{"Projekt sichern"}, {"Save project"}, {"Sauvegarder le projet"}, {"---"}}
''' <summary>
''' log_B and logoff_B hold the ON and OFF wording of one switch as two separate one-column tables
''' rather than two columns of one table. Showing the other state means reading the other table at
''' column 0.
''' </summary>
Public log_B(,) As String = {{"Protokollieren EIN"}, {"Log ON"}, {"Protocole EN"}, {"---"}}
Public logoff_B(,) As String = {{"Protokollieren AUS"}, {"Log OFF"}, {"Protocole HORS"}, {"---"}}
Public print_B(,) As String = {{"Drucken"}, {"Print"}, {"Imprimer"}, {"---"}}
Public reset_B(,) As String = {{"Anzeige löschen"}, {"Reset display"}, {"Effacer l’affichage"}, {"---"}}
''' <summary>
''' Has two columns: column 0 is the start verb and column 1 the online word. online_B(german, 1)
''' and online_B(english, 1) are the same string, while the French row translates both columns.
''' </summary>
Public online_B(,) As String = {{"Starten", "Online"}, {"Start", "Online"}, {"Démarrer", "En ligne"}, {"---", "---"}}

''' <summary>
''' Has seven columns, 0 to 6, in the same order in every language: test all, test one, find,
''' program all, program one, reset one, software version. Any column number used to pick a command
''' text depends on this order. Inserting a command in the middle shifts every later index in all
''' four rows, e.g. the software version text would move from column 6 to 7.
''' </summary>
Public command_text(,) As String = {{"Alle SPD des ELRETRA MCM XT testen", "Einzelnes SPD des ELRETRA MCM XT testen", "SPD suchen", "Alle SPD eines ELRETRA MCM XT programmieren", "Einzelnes SPD für ELRETRA MCM XT programmieren", "Einzelnes SPD in den Auslieferungszustand zurücksetzen", "Softwareversion des ELRETRA MCM XT"}, {"Check all SPDs of ELRETRA MCM XT", "Check an individual SPD of ELRETRA MCM XT", "Find SPD", "Program all SPDs of a ELRETRA MCM XT", "Program an individual SPD of ELRETRA MCM XT", "Reset individual SPD to its original state", "Software version of ELRETRA MCM XT"}, {"Tester tous les DPS du ELRETRA MCM XT", "Tester un seul DPS du ELRETRA MCM XT", "Rechercher un DPS", "Programmer tous les DPS d’un ELRETRA MCM XT", "Programmer un seul DPS d’un ELRETRA MCM XT", "Réinitialiser un DPS dans son état d’origine", "Version logicielle du ELRETRA MCM XT"}, {"---", "---", "---", "---", "---", "---", "---"}}
''' <summary>
''' Column 0 is the positive form and column 1 the negated form, in every language row.
''' </summary>
Public updated_text(,) As String = {{"aktualisiert", "nicht aktualisiert"}, {"updated", "not updated"}, {"actualisé", "non actualisé"}, {"---", "---"}}

''' <summary>
''' Its rows are the same strings as log_tooltip, but they are separate arrays, so changing one does
''' not change the other.
''' </summary>
Public log_text(,) As String = {{"SPD Zustand in Datei protokollieren"}, {"Log SPD status in a file"}, {"Protocoler l’état du DPS dans un fichier"}, {"---"}}
Public load_text(,) As String = {{"Projektdatei öffnen"}, {"Open project file"}, {"Ouvrir le fichier du projet"}, {"---"}}
Public save_text(,) As String = {{"Projekt in Datei sichern"}, {"Save project to a file"}, {"Sauvegarder le projet dans un fichier"}, {"---"}}

''' <summary>
''' The tooltip tables from here on each hold one item per language and are read at column 0.
''' </summary>
Public online_tooltip(,) As String = {{"Statusüberwachung und -anzeige starten"}, {"Start monitoring and display of the status"}, {"Démarrer la surveillance et l'affichage d’état"}, {"---"}}
Public man_com_tooltip(,) As String = {{"COM Port ihres RS485-Adapters"}, {"COM port of your RS485 adapter"}, {"Port COM de votre adaptateur RS485"}, {"---"}}
Public log_tooltip(,) As String = {{"SPD Zustand in Datei protokollieren"}, {"Log SPD status in a file"}, {"Protocoler l’état du DPS dans un fichier"}, {"---"}}
Public print_tooltip(,) As String = {{"Bildschirmkopie auf Drucker"}, {"Hardcopy"}, {"Imprimer une copie d’écran"}, {"---"}}
Public reset_tooltip(,) As String = {{"Zustand aller SPD rücksetzen"}, {"Reset status of all SPDs"}, {"Réinitialiser l’état de tous les DPS"}, {"---"}}
Public status_tooltip(,) As String = {{"Aktueller Zustand aller SPD "}, {"Current status of all SPDs "}, {"Etat actuel de tous les DPS"}, {"---"}}
Public type_tooltip(,) As String = {{"ELRETRA MCM XT arbeitet als master/slave"}, {"ELRETRA MCM XT operates in master/slave"}, {"ELRETRA MCM XT travaille en maître/esclave"}, {"---"}}
''' <summary>
''' Every row keeps the tokens OK and !! untranslated, so these markers read the same in all
''' languages; only the explanations after them are translated.
''' </summary>
Public exchange_tooltip(,) As String = {{"OK : Lifecheck ok, !! : SPD austauschen"}, {"OK : Lifecheck ok, !! : Exchange SPD"}, {"OK : Lifecheck ok, !! : Remplacer le DPS"}, {"---"}}
Public date_tooltip(,) As String = {{"Aktuelle Uhrzeit und Datum"}, {"Current time and date"}, {"Heure et date actuelles"}, {"---"}}
Public title_tooltip(,) As String = {{"Systembezeichnung und/oder Einbauort eingeben"}, {"Enter system description and/or installation location"}, {"Entrer la désignation du système et/ou le lieu d’installation"}, {"---"}}
Public tester_tooltip(,) As String = {{"Name des Testers eingeben"}, {"Enter name of tester"}, {"Entrer le nom du testeur"}, {"---"}}
Public updated_tooltip(,) As String = {{"Zustand aller ELRETRA MCM XT, die am RS485-Bus angeschlossenen sind"}, {"Status of all ELRETRA MCM connected to the RS485 bus"}, {"Etat de tous les ELRETRA MCM XT raccordés au bus RS485"}, {"---"}}
''' <summary>
''' The markers &gt; and T stay untranslated in every row, and their meanings follow after each
''' colon.
''' </summary>
Public running_tooltip(,) As String = {{"> : SPD Zustand wird aktualisert, T : SPD Test läuft"}, {"> : Updating SPD status, T : SPD test running"}, {"> : Etat du DPS en cours de réactualisation, T : Test du DPS en cours"}, {"---"}}
Public id_tooltip(,) As String = {{"Beschreibung oder Kommentar eingeben"}, {"Enter description or comment"}, {"Entrer une description ou un commentaire"}, {"---"}}

Public parameter_text(,) As String = {{"SPD wählen"}, {"Select SPD"}, {"Sélectionner un DPS"}, {"---"}}
''' <summary>
''' programSPD_text and resetSPD_text type the quoted button name into the string itself instead of
''' taking it from command_B. Renaming the button text in command_B therefore leaves these
''' quotations unchanged.
''' </summary>
Public programSPD_text(,) As String = {{"SPD wählen und bitte das unprogrammierte SPD einschieben (aber nicht einrasten), anschließend betätigen Sie die Taste 'Befehl senden' "}, {"Select SPD and insert the unprogrammed SPD (but do not snap in), then click the 'SEND COMMAND' button "}, {"Sélectionner un DPS et insérer un DPS non-programmé, (sans emboîter entièrement) puis pressez le bouton 'Envoyer l'instruction'"}, {"---"}}
Public resetSPD_text(,) As String = {{"SPD wählen und bitte das rückzusetzende SPD entriegeln (aber nicht entnehmen), anschließend betätigen Sie die Taste 'Befehl senden' "}, {"Select SPD and snap out the SPD to be reset (but do not remove), then click the 'SEND COMMAND' button "}, {"Sélectionner un DPS et débloquer le DPS à remettre (sans enlever) puis pressez le bouton 'Envoyer l'instruction'"}, {"---"}}
''' <summary>
''' plug_in_text and plug_out_text are the two physical follow-up instructions, kept as separate
''' one-item tables.
''' </summary>
Public plug_in_text(,) As String = {{"Bitte das SPD ganz einrasten"}, {"Snap in the SPD completely"}, {"Veuillez emboîter entièrement le DPS"}, {"---"}}
Public plug_out_text(,) As String = {{"Bitte das SPD entnehmen"}, {"Remove the SPD"}, {"Veuillez enlever le DPS"}, {"---"}}


Public hint_text(,) As String = {{"Hinweis"}, {"Note"}, {"Recommandation"}, {"---"}}
''' <summary>
''' Both headings end with a colon, and the step texts below carry their own step numbers as part of
''' the string.
''' </summary>
Public wait_for_servicemode_text(,) As String = {{"Vorbereitung des System für den Service-Mode:"}, {"Preparation of the system for the service mode:"}, {"Préparation du système pour le mode service:"}, {"---"}}
Public exit_servicemode_text(,) As String = {{"Vorbereitung des System für den Monitoring-Mode:"}, {"Preparation of the system for the monitoring mode:"}, {"Préparation du système pour le mode surveillance d’état:"}, {"---"}}


''' <summary>
''' Texts 1 and 2 hold the numbered steps, and texts 3 and 4 hold the button details without
''' numbers. Text 3 describes the SYNC button, which belongs to step 1 about the master. Text 4
''' describes the SERVICE button, which belongs to step 2 about the slaves.
''' </summary>
Public wait_for_servicemode_manual_text1(,) As String = {{"1. Master in Slave-Modus setzen"}, {"1. Set master into slave mode"}, {"1. Commuter le maître en mode esclave"}, {"---"}}
Public wait_for_servicemode_manual_text2(,) As String = {{"2. Alle Slaves in Service-Mode setzen"}, {"2. Set all slaves into service mode"}, {"2. Commuter tous les esclaves en mode service"}, {"---"}}
Public wait_for_servicemode_manual_text3(,) As String = {{"(SYNC-Taste drücken bis Gerät 'langsam gelb-rot blinkt')"}, {"(press the SYNC button until the device 'slowly flashes yellow and red')"}, {"(presser le bouton SYNC jusqu’à ce que l’appareil ‘clignote lentement en jaune-rouge’)"}, {"---"}}
Public wait_for_servicemode_manual_text4(,) As String = {{"(SERVICE-Taste drücken bis alle Geräte 'langsam rot-grün blinken')"}, {"(press the SERVICE button until all devices 'slowly flash red and green')"}, {"(presser le bouton SERVICE jusqu’à ce que tous les appareils clignotent ‘lentement en rouge-vert’)"}, {"---"}}
''' <summary>
''' A single instruction naming the OK and cancel buttons in words written into each row,
''' independent of ok_B and cancel_B.
''' </summary>
Public servicemode_manual_text(,) As String = {{"Bitte 'OK'-Taste erst betätigen nachdem richtiger Systemzustand eingestellt wurde oder 'Abbruch'-Taste betätigen"}, {"Do not press the OK button until the correct system status is set or press CANCEL"}, {"Veuillez ne presser le bouton ‘OK’ que lorsque le mode correct aura été établi ou presser le bouton ‘ARRÊT’"}, {"---"}}
''' <summary>
''' Same layout as the entry steps above: text 1 (reset service mode) pairs with the SERVICE detail
''' in text 3, and text 2 (set a master) pairs with the SYNC detail in text 4. The numbers 1. and 2.
''' are inside the strings, so they stay fixed whatever order the texts are displayed in.
''' </summary>
Public exit_servicemode_manual_text1(,) As String = {{"1. Service-Mode zurücksetzen"}, {"1. Reset service mode"}, {"1. Réinitialiser le mode service"}, {"---"}}
Public exit_servicemode_manual_text2(,) As String = {{"2. Ein Gerät in Master-Mode setzen"}, {"2. Set a device into master mode"}, {"2. Commuter un appareil en mode maître"}, {"---"}}
Public exit_servicemode_manual_text3(,) As String = {{"(SERVICE-Taste drücken bis alle Geräte 'langsam grün,rot oder gelb-rot blinken')"}, {"(press the SERVICE button until all devices 'slowly flash green,red or yellow and red')"}, {"(presser le bouton SERVICE jusqu’à ce que tous les appareils ‘clignotent lentement en vert, rouge ou jaune-rouge’)"}, {"---"}}
Public exit_servicemode_manual_text4(,) As String = {{"(SYNC-Taste drücken bis Gerät 'schnell gelb-rot blinkt')"}, {"(press the SYNC button until the device 'rapidly flashes yellow and red')"}, {"(presser le bouton SYNC jusqu’à ce que l’appareil clignote ‘rapidement en jaune-rouge’)"}, {"---"}}

Public no_response_text(,) As String = {{"Überwachungszeit abgelaufen, keine Rückmeldung auf Befehl erfolgt !!!"}, {"Monitoring time expired, no response !!!"}, {"Temps de surveillance écoulé, pas de réponse !!!"}, {"---"}}
''' <summary>
''' Lists four colours with their meanings in one string per language. The colour names are
''' translated in each row, so the text has to be edited in all three translated rows if a meaning
''' changes.
''' </summary>
Public led_tooltip(,) As String = {{"grau : keine Verbindung, orange : verbunden, aber SPD Zustand noch nicht aktualisiert, grün : all SPD arbeiten ordnungsgemäß, rot : ein oder mehrere SPDs austauschen"}, {"grey : not connected, orange : connected, but SPD status not updated yet,  green : all SPD OK, red : exchange one or more SPDs"}, {"gris : aucune connexion, orange : connecté, mais état du DPS pas encore actualisé, vert : tous les DPS fonctionnent normalement, rouge : un ou plusieurs DPS sont à remplacer"}, {"---"}}

''' <summary>
''' Contains the © sign, and many rows contain accented letters or typographic apostrophes. The
''' source file's encoding must keep these characters intact when it is edited.
''' </summary>
Public product_description(,) As String = {{"Status Display (mit integrierter Service Console) für ELRETRA MCM XT LifeCheck© Überwachungsgerät"}, {"Status Display (service console integrated) for ELRETRA MCM XT LifeCheck© condition monitoring device"}, {"Status Display (avec console de service intégrée) pour l’appareil de surveillance d’état ELRETRA MCM XT LifeCheck©"}, {"---"}}
''' <summary>
''' Every translated row ends with an opening parenthesis and has no closing one, so the string
''' reads as unfinished when shown alone.
''' </summary>
Public send_command_text1(,) As String = {{"Sende Befehl ("}, {"Send command ("}, {"Envoyer l’instruction ("}, {"---"}}
Public send_command_text2(,) As String = {{"Bitte warten bis eine Rückmeldung erfolgt! ..."}, {"Please wait for reply ! ..."}, {"Veuillez attendre la réponse ! ..."}, {"---"}}
''' <summary>
''' The German and English rows of these version labels end with a space, so a value appended
''' directly after them comes out separated from the label.
''' </summary>
Public sw_version_text(,) As String = {{"SW-Version "}, {"Software version "}, {"Version logicielle"}, {"---"}}
Public hw_version_text(,) As String = {{"HW-Version "}, {"Hardware version "}, {"Version matérielle"}, {"---"}}
Public date_of_issue_text(,) As String = {{"Ausgabedatum "}, {"Date of issue "}, {"Date d’émission"}, {"---"}}

''' <summary>
''' Same strings as parameter_text above, but a separate array; each must be edited on its own.
''' </summary>
Public parameter_L(,) As String = {{"SPD wählen"}, {"Select SPD"}, {"Sélectionner un DPS"}, {"---"}}
Public command_L(,) As String = {{"Befehl wählen"}, {"Select command"}, {"Sélectionner une instruction"}, {"---"}}
Public busaddress2_L(,) As String = {{"Busadresse wählen"}, {"Select bus address"}, {"Sélectionner une adresse de bus"}, {"---"}}
''' <summary>
''' Same strings as exit_menu, but a separate array.
''' </summary>
Public exit_B(,) As String = {{"Beenden"}, {"Exit"}, {"Terminer"}, {"---"}}
Public command_B(,) As String = {{"Befehl senden"}, {"Send command"}, {"Envoyer l’instruction"}, {"---"}}
Public ReceiveDisplay_tooltip(,) As String = {{"Ergebnisanzeige"}, {"Result display"}, {"Affichage des résultats"}, {"---"}}
Public busAddress_tooltip(,) As String = {{"Ziel-Busadresse des ELRETRA MCM XT"}, {"Destination address of ELRETRA MCM XT"}, {"Adresse de destination du ELRETRA MCM XT"}, {"---"}}
Public command_tooltip(,) As String = {{"Befehl an ELRETRA MCM XT auswählen"}, {"Select command to ELRETRA MCM XT"}, {"Sélectionner une instruction à envoyer au ELRETRA MCM XT"}, {"---"}}
Public choice1_tooltip(,) As String = {{"Befehlsparamter auswählen"}, {"Select command parameter"}, {"Sélectionner un paramètre de l’instruction"}, {"---"}}
Public exit_tooltip(,) As String = {{"ServiceConsole beenden"}, {"Exit ServiceConsole"}, {"Terminer Console de service"}, {"---"}}
Public send_tooltip(,) As String = {{"Befehl an ELRETRA MCM XT senden"}, {"Send command to ELRETRA MCM XT"}, {"Envoyer l’instruction au ELRETRA MCM XT"}, {"---"}}

Public exit_program_text(,) As String = {{"Programm wird beendet - Bitte warten !"}, {"Program is terminated - please wait !"}, {"Le programme arrive à son terme – veuillez patienter !"}, {"---"}}
''' <summary>
''' A single message per language, read at column 0 like the other message tables.
''' </summary>
Public set_busaddress_text(,) As String = {{"Busadresse ungültig"}, {"Invalid bus address"}, {"Adresse de bus non valable"}, {"---"}}
''' <summary>
''' Has four columns whose order matches german 0, english 1, french 2, user 3. As a result,
''' languages_sub_menu(selected_language, k) names language k in the currently selected language.
''' For example, with selected_language = 2, column 0 gives the French word for German. Reordering
''' the index fields requires reordering these columns to match.
''' </summary>
Public languages_sub_menu(,) As String = {{"Deutsch", "Englisch", "Französisch", "Benutzer definiert"}, {"German", "English", "French", "User defined"}, {"allemand", "anglais", "français", "défini par l’utilisateur"}, {"---", "---", "---", "---"}}

Public no_parameter_text(,) As String = {{"Befehlsabbruch - Bitte SPD wählen !"}, {"Instruction abort - Please select SPD !"}, {"Annulation de l’instruction - Veuillez sélectionner un DPS !"}, {"---"}}
Public start_test_text(,) As String = {{"Starte den Test aller SPD ..."}, {"Start testing all SPDs ... "}, {"Démarrer le test de tous les DPS …"}, {"---"}}
Public end_test_text(,) As String = {{"Test aller SPD beendet"}, {"Testing of all SPD completed ... "}, {"Test de tous les DPS terminé"}, {"---"}}
Public exchange_text(,) As String = {{"SPD austauschen"}, {"Exchange SPD"}, {"Remplacer DPS"}, {"---"}}
''' <summary>
''' The German row ends with a space and the English row with a period, so a number placed right
''' after it follows the label directly.
''' </summary>
Public count_text(,) As String = {{"Suche bis SPD Nr. "}, {"Search up to SPD No."}, {"Rechercher jusqu’au DPS no."}, {"---"}}
Public reset_error_text(,) As String = {{"Rücksetzen fehlgeschlagen"}, {"Reset failed"}, {"La réinitialisation a échoué"}, {"---"}}
Public reset_success_text(,) As String = {{"SPD ist zurückgesetzt"}, {"SPD is reset"}, {"Le DPS est réinitialisé"}, {"---"}}
Public program_error_text(,) As String = {{"Programmieren fehlgeschlagen - Versuchen Sie es ein Zweitesmal"}, {"Programming failed - please try again"}, {"La programmation a échoué – veuillez recommencer"}, {"---"}}
Public program_success_text(,) As String = {{"SPD ist programmiert"}, {"SPD programmed"}, {"Le DPS est programmé"}, {"---"}}
Public monitoring_text(,) As String = {{"Monitoring-Modus nur möglich, wenn genau ein Gerät als Master arbeitet (Gerät blinkt schnell) !"}, {"Monitoring mode is only available if only one device operates in master mode (device flashes fast) !"}, {"La surveillance d’état n’est possible que si un seul appareil travaille comme maître (l’appareil clignote rapidement) !"}, {"---"}}
Public start_listening_text(,) As String = {{"Bitte zuvor die Start-Taste betätigen !"}, {"Please click the 'Start' button first ! "}, {"Veuillez d’abord presser le bouton START !"}, {"---"}}
''' <summary>
''' not_found_text is a whole phrase, while found_text is a single word, so the two do not have the
''' same sentence shape.
''' </summary>
Public not_found_text(,) As String = {{"kein SPD gefunden"}, {"No SPD found"}, {"Aucun DPS n’a été trouvé"}, {"---"}}
Public found_text(,) As String = {{"gefunden"}, {"found"}, {"trouvé"}, {"---"}}
Public no_further_command_text(,) As String = {{"Befehlsrückmeldeüberwachung aktiv - kein weiterer Befehl möglich !"}, {"Response monitoring running - no further command can be entered !"}, {"Exécution d’instruction en cours – aucune nouvelle instruction n’est acceptée !"}, {"---"}}
Public exit_menu(,) As String = {{"Beenden"}, {"Exit"}, {"Terminer"}, {"---"}}

Public load_user_language_text(,) As String = {{"Datei mit Benutzerdefinierten Texten öffnen"}, {"Open file with user-defined texts"}, {"Ouvrir le fichier avec les textes définis par l’utilisateur"}, {"---"}}
''' <summary>
''' wrong_fileheader_text and loadfile_error_text are two distinct messages, each with its own
''' one-item table.
''' </summary>
Public wrong_fileheader_text(,) As String = {{"Dateikennung falsch - Abbruch !"}, {"Incorrect file name - cancelled"}, {"Identité du fichier incorrecte – annulation !"}, {"---"}}
Public loadfile_error_text(,) As String = {{"Struktur der Datei fehlerhaft - Abbruch !"}, {"Incorrect file structure - abort !"}, {"Structure du fichier incorrecte - annulation !"}, {"---"}}

Public titleSPDdevices(,) As String = {{"SPD-Beschreibung"}, {"SPD information"}, {"Information DPS"}, {"---"}}
Public change_B(,) As String = {{"Freigabe zum Ändern"}, {"Modification approval"}, {"Autorisation de modification"}, {"---"}}
Public enter_B(,) As String = {{"Eingaben übernehmen"}, {"Apply entries"}, {"Reprendre les entrées"}, {"---"}}
Public close_B(,) As String = {{"Schliessen"}, {"Close"}, {"Fermer"}, {"---"}}
Public change_tooltip(,) As String = {{"Erteilt die Freigabe zum Ändern der SPD-Beschreibungen"}, {"Permit modification of SPD information"}, {"Attribue l’autorisation de modifier les descriptions des DPS"}, {"---"}}
Public enter_tooltip(,) As String = {{"Übernimmt die aktuellen SPD-Beschreibungen"}, {"Apply current SPD information"}, {"Reprendre les descriptions actuelles des DPS"}, {"---"}}
Public close_tooltip(,) As String = {{"Schließt dieses Fenster mit den SPD-Beschreibungen"}, {"Close this window containing SPD information"}, {"Ferme cette fenêtre contenant les descriptions des DPS"}, {"---"}}

''' <summary>
''' The five header tables from SPDno_header to SPDcomment_header each hold one item per language.
''' </summary>
Public SPDno_header(,) As String = {{"SPD Nr."}, {"SPD No."}, {"No du DPS"}, {"---"}}
Public SPDtype_header(,) As String = {{"Typbezeichnung"}, {"SPD type"}, {"Type du DPS"}, {"---"}}
Public SPDident_header(,) As String = {{"Ident-Nr."}, {"Ident No."}, {"No ident"}, {"---"}}
Public SPDterminal_header(,) As String = {{"Klemmenbezeichnung"}, {"Terminal designation"}, {"Désignation des bornes"}, {"---"}}
Public SPDcomment_header(,) As String = {{"Kommentar"}, {"Comment"}, {"Commentaire"}, {"---"}}
Public description_L(,) As String = {{"Beschreibung"}, {"Description"}, {"Description"}, {"---"}}
Public ELRETRA_MCM_busadr_L(,) As String = {{"ELRETRA MCM Adresse"}, {"ELRETRA MCM address"}, {"Adresse du ELRETRA MCM"}, {"---"}}

''' <summary>
''' label_SPD_text and unlabel_SPD_text are opposite instructions held in two separate tables.
''' </summary>
Public label_SPD_text(,) As String = {{"Bitte beschriften Sie das SPD mit Busadresse und SPD Nr."}, {"Please label SPD with bus address and SPD No."}, {"Veuillez étiqueter le DPS avec son adresse de bus et son numéro"}, {"---"}}
Public unlabel_SPD_text(,) As String = {{"Bitte entfernen Sie die SPD-Beschriftung (Busadresse und SPD Nr.)"}, {"Please remove SPD labelling (bus address and SPD No.)"}, {"Veuillez supprimer l’étiquetage du DPS (adresse de bus et numéro du DPS"}, {"---"}}
Public ok_B(,) As String = {{"OK"}, {"OK"}, {"OK"}, {"---"}}
Public continue_B(,) As String = {{"Weiter"}, {"Continue"}, {"Continuer"}, {"---"}}
Public cancel_B(,) As String = {{"Abbruch"}, {"Cancel"}, {"Annuler"}, {"---"}}
Public continue_tooltip(,) As String = {{"Nächsten Ableiter programmieren"}, {"Program next SPD"}, {"Programmer le DPS suivant"}, {"---"}}
Public cancel_tooltip(,) As String = {{"Programmierung der SPD abbrechen"}, {"Cancel programming of SPDs"}, {"Arrêter la programmation des DPS"}, {"---"}}
Public follow_text(,) As String = {{"Bitte folgen Sie den Anweisungen"}, {"Please follow instructions"}, {"Veuillez suivre les instructions"}, {"---"}}
Public busaddress_text(,) As String = {{"Bitte stellen Sie zuerst die Busadresse des gewünschen ELRETRA MCM XT ein"}, {"Please select the bus address of ELRETRA MCM XT first"}, {"Veuillez d’abord sélectionner l’adresse de bus du ELRETRA MCM XT"}, {"---"}}
Public continue_text(,) As String = {{"Sobald die richtige Busadresse eingestellt ist, fahren sie durch die Betätigung der 'Weiter'-Taste fort"}, {"Please press 'Continue' as soon as the correct bus address is set"}, {"Dès que l’adresse de bus correcte a été introduite, continuez en pressant le bouton ‘CONTINUER’"}, {"---"}}
''' <summary>
''' Every translated row begins with a space, so when text is placed directly in front of it, the
''' two parts stay separated.
''' </summary>
Public next_program_all_text(,) As String = {{" Ableiter : Bitte ein unprogrammiertes SPD einschieben (aber nicht einrasten), anschließend betätigen Sie die Taste 'Befehl senden'"}, {" SPD : Please insert an unprogrammed SPD, (but do not snap in), then click the 'SEND COMMAND' button"}, {" DPS : Veuillez insérer un DPS non-programmé, (sans emboîter entièrement) puis pressez le bouton 'Envoyer l'instruction'"}, {"---"}}
Public end_program_all_text(,) As String = {{"Alle Ableiter wurden programmiert"}, {"All SPDs programmed"}, {"Tous les DPS ont été programmés"}, {"---"}}
Public next_text(,) As String = {{"Bitte das SPD ganz einrasten, anschließend die 'Weiter-Taste' betätigen"}, {"Plug in the SPD completely, then click the 'CONTINUE' button"}, {"Veuillez emboîter entièrement le DPS, puis pressez le bouton 'Continuer'"}, {"---"}}
''' <summary>
''' try_again_text1 and try_again_text2 are the two alternatives of one choice, retry or continue,
''' kept as separate tables.
''' </summary>
Public try_again_text1(,) As String = {{"Für einen weiteren Versuch betätigen Sie bitte die Taste 'Befehl senden' nochmals (ggfs. vorher SPD entfernen und ein anderes SPD stecken)"}, {"For retrying programming, please click the 'SEND COMMAND' button again (exchange SPD if required)"}, {"Pour tenter un nouvel essai, veuillez à nouveau presser le bouton ‘Envoyer l’instruction’ (le cas échéant remplacer le DPS par un autre)"}, {"---"}}
Public try_again_text2(,) As String = {{"Oder fahren Sie mit der Programmierung des nächsten SPD fort indem Sie die 'Weiter-Taste' betätigen"}, {"Or click the 'CONTINUE' button to continue programming the next SPD"}, {"Ou continuez avec la programmation du prochain DPS en pressant le bouton ‘CONTINUER’"}, {"---"}}
Public cancel_programing_text(,) As String = {{"Programmierung der Ableiter wird abgebrochen !"}, {"Programming of SPDs will be canceled !"}, {"La programmation des DPS va être arrêtée !"}, {"---"}}
Public save_SPD_text(,) As String = {{"SPD-Beschreibung übernehmen ?"}, {"Apply SPD information ?"}, {"Reprendre la description du DPS ?"}, {"---"}}
Public no_SPDs_text(,) As String = {{"SPD(s) laut DIP-Schalter konfiguriert"}, {"SPD(s) configured according to DIP switch"}, {"DPS configurés en fonction du commutateur DIP"}, {"---"}}
Public donot_show_text(,) As String = {{"Fenster künftig nicht mehr anzeigen"}, {"Do not show this window again"}, {"Désormais ne plus afficher cette fenêtre"}, {"---"}}

Public only_one_text(,) As String = {{"Bitte nur 1 SPD stecken"}, {"Please plug in one SPD only"}, {"Veuillez n’enficher qu’un seul DPS"}, {"---"}}
''' <summary>
''' The French row joins ChrW(160), a non-breaking space, before the exclamation mark. This keeps
''' the mark on the same line as the preceding word if the text wraps, following French spacing
''' before "!". The same construct appears in several French rows below.
''' </summary>
Public master_active1_text(,) As String = {{"Es ist ein MASTER aktiv !"}, {"A MASTER is active !"}, {"Un MAITRE est actif" & ChrW(160) & "!"}, {"---"}}
Public master_active2_text(,) As String = {{"Bitte setzen Sie den MASTER als Slave zurück"}, {"Please reset the MASTER to the SLAVE mode"}, {"Veuillez réinitialiser le MAITRE en ESCLAVE"}, {"---"}}
Public servicemode_active1_text(,) As String = {{"Befindet sich ein ELRETRA MCM im Service-Mode ?"}, {"Does a ELRETRA MCM operate in the service mode ?"}, {"Un ELRETRA MCM se trouve-t-il en mode service ?"}, {"---"}}
Public servicemode_active2_text(,) As String = {{"Bitte setzen Sie ggfs. zuerst den ELRETRA MCM in den Monitoring-Mode zurück"}, {"Please first reset the ELRETRA MCM to the monitoring mode, if required"}, {"Veuillez le cas échéant réinitialiser d’abord le ELRETRA MCM en mode surveillance"}, {"---"}}
''' <summary>
''' slave_to_master1_text and slave_to_master2_text are the two halves of one sentence in every
''' language. They only read correctly when the first is followed by the second.
''' </summary>
Public slave_to_master1_text(,) As String = {{"Bitte setzen Sie zuerst einen"}, {"Please first reset a"}, {"Veuillez d’abord réinitialiser un"}, {"---"}}
Public slave_to_master2_text(,) As String = {{"SLAVE zum MASTER zurück"}, {"SLAVE to the MASTER mode"}, {"ESCLAVE en MAITRE"}, {"---"}}
Public back_to_ServiceConsole_text(,) As String = {{"-- > Rückkehr zur ServiceConsole"}, {"-- > Back to Service Console"}, {"-- > Retour à la console de service"}, {"---"}}
Public back_to_StatusDisplay_text(,) As String = {{"-- > Rückkehr zum StatusDisplay"}, {"-- > Back to Status Display"}, {"--- > Retour à l’affichage d’état"}, {"---"}}
''' <summary>
''' The maximum waiting times appear only as text here. Nothing in this module sets or measures a
''' time limit, so changing a timeout elsewhere does not update these messages.
''' </summary>
Public please_wait_text(,) As String = {{"Bitte warten (max. 90 sec.) !"}, {"Please wait (max. 90 sec.) !"}, {"Veuillez patienter(max. 90 sec.)!"}, {"---"}}
Public please_wait2_text(,) As String = {{"Bitte warten (max. 3 min.) !"}, {"Please wait (max. 3 min.) !"}, {"Veuillez patienter(max. 3 min.) !"}, {"---"}}
Public check_master_text(,) As String = {{"Überprüfe, ob ein MASTER aktiv ist"}, {"Check if a MASTER is active"}, {"Contrôle si un MAITRE est actif"}, {"---"}}
Public check_no_master_text(,) As String = {{"Überprüfe, dass kein MASTER mehr aktiv ist"}, {"Ensure that no MASTER is active anymore"}, {"Contrôle si plus aucun MAITRE n’est actif"}, {"---"}}
Public confirm_ServiceMode_text(,) As String = {{"Bitte bestätigen Sie, dass sich der ELRETRA MCM wirklich im Service-Mode befindet"}, {"Please confirm that the ELRETRA MCM really operates in the service mode"}, {"Veuillez confirmer que le ELRETRA MCM se trouve vraiment en mode service"}, {"---"}}
Public plug_SPD_text(,) As String = {{"Stecken Sie ggfs. das zu programmierende SPD unmittelbar neben den ELRETRA MCM !"}, {"Insert the SPD to be programmed directly next to the ELRETRA MCM, if required !"}, {"Enfichez le cas échéant le DPS à programmer tout près du ELRETRA MCM" & ChrW(160) & "!"}, {"---"}}
Public plug2_SPD_text(,) As String = {{"Stecken Sie ggfs. das rückzusetzende SPD unmittelbar neben den ELRETRA MCM !"}, {"Insert the SPD to be reset directly next to the ELRETRA MCM, if required !"}, {"Enfichez le cas échéant le DPS à réinitialiser tout près du ELRETRA MCM" & ChrW(160) & "!"}, {"---"}}
Public ServiceMode_text(,) As String = {{"(Gerät blinkt 'langsam rot-grün')"}, {"(The device slowly flashes red-green)"}, {"(L’appareil clignote 'lentement rouge-vert')"}, {"---"}}
Public check_for_ServiceMode_text(,) As String = {{"Bitte überprüfen, ob sich der ELRETRA MCM wirklich im Service-Mode befindet !"}, {"Please check if the ELRETRA MCM really operates in the service mode !"}, {"Veuillez contrôler que le ELRETRA MCM se trouve vraiment en mode service" & ChrW(160) & "!"}, {"---"}}
''' <summary>
''' no_hello1_text states the problem and no_hello2_text the checks to make, as a pair of one-item
''' tables.
''' </summary>
Public no_hello1_text(,) As String = {{"Keine Rückmeldung vom ELRETRA MCM."}, {"ELRETRA MCM does not respond."}, {"Aucune quittance du ELRETRA MCM."}, {"---"}}
Public no_hello2_text(,) As String = {{"Bitte überprüfen, ob der ELRETRA MCM richtig angeschlossen ist, dass kein Test läuft (gelbe LED leuchtet) und sich der ELRETRA MCM wirklich im Service-Mode befindet !"}, {"Please check that the ELRETRA MCM is connected properly, no test is running (yellow LED is illuminated)and the ELRETRA MCM really operates in the service mode.!"}, {"Veuillez contrôler que le ELRETRA MCM est correctement connecté, qu’aucun test n’est en cours (LED jaune allumé) et que le ELRETRA MCM se trouve vraiment en mode service" & ChrW(160) & "!"}, {"---"}}
''' <summary>
''' The German row ends with an arrow and a trailing space, while the other rows end with an
''' exclamation mark.
''' </summary>
Public go_by_user_text(,) As String = {{"Weiter auf Anwenderwunsch (ohne Prüfung) ! -- > "}, {"Continue with user preference (without test) !"}, {"Continuer selon le désir de l’utilisateur (sans contrôle)" & ChrW(160) & "!"}, {"---"}}
''' <summary>
''' no_master_text1 and no_master_text2 form a two-line message: an observation followed by a
''' question.
''' </summary>
Public no_master_text1(,) As String = {{"Empfange keine Telegramme !"}, {"No telegrams are received !"}, {"Ne reçois pas de télégrammes !"}, {"---"}}
Public no_master_text2(,) As String = {{"Ist ein Master aktiv ?"}, {"Is a Master active ?"}, {"Un MAITRE est-il actif ?"}, {"---"}}

End Module
