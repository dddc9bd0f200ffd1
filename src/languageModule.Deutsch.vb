' Fills the program's user-interface text variables with German wording. A single private routine
' assigns one string to each lang_ name, grouped by the window or message area the name belongs
' to: message-box texts, form labels, button captions, grid column headers, print output and
' import settings. Nothing is computed, read or returned, so the routine's only effect is these
' assignments. Whatever reads a lang_ variable sees this German text after the routine has run,
' until another assignment to the same name replaces it. Because the routine is Private, only code
' inside languageModule, across its partial files, can call it.
Partial Module languageModule

    ''' <summary>
    ''' Runs straight through with no input, branching or failure path, so a second call simply
    ''' writes the same values again. Reassigning a string variable does not change values already
    ''' copied out of it. Any control text set from one of these variables before this routine runs
    ''' therefore keeps its earlier wording until it is read again.
    ''' </summary>
    Private Sub deutsch()
        '''''''''DEUTSCH''''''''''''''''''

        ''''Meldungen aus diversen Formen''''
        lang_messages_KeinBenutzerGewaehlt = "Kein Benutzer gewählt!"
        ' These message texts are complete sentences or phrases, most ending in an exclamation
        ' mark, so each can stand alone in a dialog. Wording can change freely as long as each
        ' variable still holds a whole message.
        lang_messages_ArtikelHinzugefuegt = "Artikel hinzugefügt!"
        lang_messages_ArtikelDatenbankKopieren = "Artikel in Datenbank kopieren"
        ' Two sentences share one string with no embedded line break, so any wrapping depends
        ' entirely on the width of whatever displays it.
        lang_messages_AlleArtikelInDBKopieren = "Alle Artikel aus dem Sortiment werden in die Datenbank kopiert. Der Vorgang kann je nach Artikelanzahl lange dauern."
        lang_messages_BitteZugangsdatenPruefen = "Bitte Zugangsdaten prüfen!"
        lang_messages_BitteLogoWaehlen = "Bitte Logo wählen"
        lang_messages_BitteDenStammordnerWaehlen = "Bitte den Stammordner wählen"
        lang_messages_ErstEinenNamenEingeben = "Erst einen Namen eingeben!"
        lang_messages_BestellvorschlagKonnteNichtGeladenWerden = "Bestellvorschlag konnte nicht geladen werden!"
        lang_messages_EineGueltigeMengeEingeben = "Eine gültige Menge eingeben!"
        lang_messages_BitteEingabePruefenAlleFelderMuessenGefuelltSein = "Bitte Eingabe prüfen! Alle Felder müssen gefüllt sein."
        lang_messages_ScannerdatenGehenVerloren = "Scannerdaten gehen verloren!"
        lang_messages_BitteRichtigeMengeEingeben = "Bitte richtige Menge eingeben!"
        lang_messages_WennSieAbbrechenWirdKeinArtikelUebernommen = "Wenn Sie abbrechen wird kein Artikel übernommen!"
        ' Holds the same word as the cancel captions assigned further down for several forms. Each
        ' of those is still a separate variable, so editing this one leaves every form caption
        ' unchanged.
        lang_messages_Abbruch = "Abbrechen"
        ' One of the longer messages: it explains that a scanned article number matched several
        ' articles and asks the user to pick one. It is kept on a single line of text without line
        ' breaks.
        lang_messages_ArtikelMehrfachAuswahl = "Es wurde eine Artikelnummer gescannt, mit der mehrere Artikel gefunden wurden. Bitte wählen Sie den gewünschten Artikel aus."
        lang_messages_ArtikelnummerNichtGefunden = "Artikelnummer nicht gefunden"
        lang_messages_ArtikelnummerInbekanntMoechtenSieDenArtikelDennochHinzufuegen = "Artikelnummer unbekannt! Möchten Sie den Artikel dennoch hinzufügen?"
        lang_messages_AuftragErfolgreichAlsOfflineWarenkorbGespeichert = "Auftrag erfolgreich als Offline-Warenkorb gespeichert!"
        lang_messages_BestellvorschlagKonnteNichtGeloeschtWerden = "Bestellvorschlag konnte nicht gelöscht werden!"
        ' Ends in a colon followed by a space, so text appended directly keeps one separating
        ' space. With "A1, B2" appended, the result ends in ": A1, B2".
        lang_messages_FolgendeArtikelKonntenNicht = "Folgende Artikel konnten nicht übermittelt werde: "
        lang_messages_SammelkorbPruefen = "Bitte Sammelkorb prüfen! Eingabefehler"
        lang_messages_KommissionEingeben = "Bitte eine Kommission eingeben!"
        lang_messages_KeineArtikelVorhanden = "Keine Artikel vorhanden!"
        lang_messages_LieferadressePruefen = "Bitte Lieferadresse prüfen!"
        lang_messages_AuftragErfolgreichUebermittelt = "Auftrag erfolgreich übermittelt!"
        ' The trailing colon and space let a value follow directly. "Gesamtwert: " followed by
        ' 12,50 reads "Gesamtwert: 12,50". The next variable has neither a colon nor a space, so
        ' the two are not interchangeable when concatenating.
        lang_messages_Gesamtwert = "Gesamtwert: "
        lang_messages_GesamtAuftragswert = "Gesamtauftragswert"
        lang_messages_ErsteLieferadresseGewaehlt = "Die erste Lieferadresse wurde als Standardlieferadresse hinterlegt"
        ' Ends with a space after the exclamation mark. Placing the following question directly
        ' after it yields two sentences separated by exactly one space, without any extra padding.
        lang_messages_SieHabenEinenZuschnittartikelGewaehlt = "Sie haben einen Artikel gewählt, der zugeschitten werden kann! "
        lang_messages_MochtenSieDenArtikelZuschneidenLassen = "Möchten Sie den Artikel zuschneiden lassen?"
        lang_messages_keineArtikelHinzufuegenDatenWerdenVerarbeitet = "Es können keine Artikel hinzugefügt werden! Es werde gerade Daten verarbeitet."

        ''''artikelMehrfachauswahlForm'''
        lang_artikelMehrfachauswahlForm_label_name_artikelbezeichnung = "Artikelbezeichnung"
        ' Column and label captions for choosing among several matching articles. They name the
        ' article description, the internal article number, the producer article number and the
        ' EAN barcode number.
        lang_artikelMehrfachauswahlForm_label_name_belsaroArtikelnummer = "BELSARO Artikelnummer"
        lang_artikelMehrfachauswahlForm_label_name_produzentenArtikelnummer = "Poduzenten Artikelnummer"
        lang_artikelMehrfachauswahlForm_label_name_ean = "EAN"

        ''''BHT300ArtikelAnzeigeForm'''
        lang_BHT300ArtikelAnzeigeForm_button_name_speichern = "Artikelliste als Bestellvorschlag speichern"
        ' Captions for the scanned-article list: two action buttons (save the list as an order
        ' proposal, or add it to the collection basket) and five grid headers, VPE being the
        ' abbreviation used for the packing unit.
        lang_BHT300ArtikelAnzeigeForm_button_name_hinzufuegen = "Artikelliste zum Sammelkorb hinzufügen"
        lang_BHT300ArtikelAnzeigeForm_datagrid_column_name_Bezeichnung = "Bezeichnung"
        lang_BHT300ArtikelAnzeigeForm_datagrid_column_name_Artikelnummer = "Artikelnummer"
        lang_BHT300ArtikelAnzeigeForm_datagrid_column_name_VPE = "VPE"
        lang_BHT300ArtikelAnzeigeForm_datagrid_column_name_Mengeneinheit = "Mengeneinheit"
        lang_BHT300ArtikelAnzeigeForm_datagrid_column_name_Bestellmenge = "Bestellmenge"

        ''''MengeneingabeForm'''
        lang_MengeneingabeForm_label_name_Verpackungseinheit = "Verpackungseinheit:"
        ' Both quantity-entry labels end in a colon because they sit in front of input fields. The
        ' OK and cancel captions below are plain words without punctuation.
        lang_MengeneingabeForm_label_name_Bestellmenge = "Bestellmenge:"
        lang_MengeneingabeForm_label_button_ok = "OK"
        lang_MengeneingabeForm_label_button_abbrechen = "Abbrechen"

        ''''PseudoartikelEingabeForm'''
        lang_PseudoartikelEingabeForm_label_name_ArtikelHinzufuegen = "Artikel hinzufügen"
        ' Captions for manually entering an article that is not in the data: a title, the number,
        ' description and quantity labels, and the add and cancel buttons.
        lang_PseudoartikelEingabeForm_label_name_Artikelnummer = "Artikelnummer"
        lang_PseudoartikelEingabeForm_label_name_Artikelbeschreibung = "Artikelbeschreibung"
        lang_PseudoartikelEingabeForm_label_name_Menge = "Menge"
        lang_PseudoartikelEingabeForm_button_name_hinzufuegen = "Hinzufügen"
        lang_PseudoartikelEingabeForm_button_name_abbrechen = "Abbrechen"

        ''''ScannerArtikeldatenWerdenVerarbeitetForm'''
        lang_ScannerArtikeldatenWerdenVerarbeitetForm_label_name_ScannerdatenWerdenVerarbeitet = "Scannerdaten werden verarbeitet. Bitte warten!"
        ' The cancel caption for the scanner-processing wait window is assigned separately from
        ' the other forms' identical "Abbrechen" texts, so each can be changed on its own.
        lang_ScannerArtikeldatenWerdenVerarbeitetForm_button_name_Abbrechen = "Abbrechen"

        ''''bausatzfinderForm'''
        lang_bausatzfinderForm_label_name_lorvinixBausatzfinder = "lorvinix Bausatzfinder"
        ' The kit-finder captions cover three lists (kit files, article groups, articles) plus a
        ' metadata panel. The article grid and the metadata grid both use the header
        ' "Bezeichnung", but through two separate variables.
        lang_bausatzfinderForm_label_name_bausatzdateien = "Bausatzdateien"
        lang_bausatzfinderForm_label_name_artikelgruppen = "Artikelgruppen"
        lang_bausatzfinderForm_label_name_artikel = "Artikel"
        lang_bausatzfinderForm_label_name_metadaten = "Metadaten"
        lang_bausatzfinderForm_button_name_bausaetzeAktualisieren = "Bausätze aktualisieren"
        lang_bausatzfinderForm_button_name_alleAusgewaehltenArtikelInDenSammelkorbUebernehmen = "Alle ausgewählte Artikel in Sammelkorb übernehmen"
        lang_bausatzfinderForm_datagrid_column_name_verfuegbareBausatzdateien = "Verfügbare Bausatzdateien"
        lang_bausatzfinderForm_datagrid_column_name_artikelnummer = "Artikelnr."
        lang_bausatzfinderForm_datagrid_column_name_bezeichung = "Bezeichnung"
        lang_bausatzfinderForm_datagrid_column_name_menge = "Menge"
        lang_bausatzfinderForm_datagrid_column_name_produzentenartikelnummer = "Prod.Art.Nr."
        lang_bausatzfinderForm_datagrid_column_name_bezeichungMetaDaten = "Bezeichnung"
        lang_bausatzfinderForm_datagrid_column_name_wertMetaDaten = "Wert"

        ''''UebermittelteAuftraegeAnzeigenForm'''
        lang_UebermittelteAuftraegeAnzeigenForm_label_name_auftraege = "Offene Aufträge"
        ' Captions for the transmitted-orders view: an upper list of open orders and a lower list
        ' of their positions, with buttons to load an order into the basket or delete it from the
        ' list.
        lang_UebermittelteAuftraegeAnzeigenForm_label_name_position = "Positionen"
        lang_UebermittelteAuftraegeAnzeigenForm_button_name_auftragInSammelkorbLaden = "Auftrag in Sammelkorb laden"
        lang_UebermittelteAuftraegeAnzeigenForm_button_name_auftragAusListeLoeschen = "Auftrag aus Liste löschen"
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_kommission = "Kommission"
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_datum = "Datum"
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_information = "Information"
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_positionen = "Positionen"
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_bezeichnung = "Bezeichnung"
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_artikelnummer = "Artikelnummer"
        ' This variable holds "Bestellmenge" (ordered quantity) and sits next to the
        ' delivered-quantity header, so the two position columns read as ordered versus delivered.
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_menge = "Bestellmenge"
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_GelieferteMenge = "Gelieferte Menge"

        ''''bestellvorschlagForm'''
        lang_bestellvorschlagForm_button_name_onlineScanBestellvorschlaegeLaden = "Scan Bestellvorschläge laden (Cloud)"
        ' The order-proposal list offers loading from the cloud, deleting, and two load variants:
        ' load and delete, or load only. Its grid shows the name, creation date, number of
        ' positions and file path.
        lang_bestellvorschlagForm_button_name_bestellvorschlaegeLoeschen = "Bestellvorschlag löschen"
        lang_bestellvorschlagForm_button_name_ladenUndLoeschen = "Laden und löschen"
        lang_bestellvorschlagForm_button_name_nurLaden = "Nur laden"
        lang_bestellvorschlagForm_datagrid_column_name_name = "Name"
        lang_bestellvorschlagForm_datagrid_column_name_erstellungsdatum = "Erstellungsdatum"
        lang_bestellvorschlagForm_datagrid_column_name_anzahlDerPositionen = "Anzahl Positionen"
        lang_bestellvorschlagForm_datagrid_column_name_Dateipfad = "Dateipfad"

        ''''BestellvorschlagSpeichernForm'''
        lang_BestellvorschlagSpeichernForm_label_name_NameBestellvorschlag = "Name für Bestellvorschlag"
        ' Dialog buttons for naming a new order proposal: cancel, and "Weiter" (continue).
        lang_BestellvorschlagSpeichernForm_button_name_abbrechen = "Abbrechen"
        lang_BestellvorschlagSpeichernForm_button_name_weiter = "Weiter"

        ''''bht300einstellungenForm'''
        lang_bht300einstellungenForm_label_name_name = "BHT300 Einstellungen"
        ' Scanner-settings captions: COM port choice, an on/off switch for the scanner system, and
        ' an option to multiply the scanned quantity by the packing unit.
        lang_bht300einstellungenForm_label_name_comportWaehlen = "Comport wählen"
        lang_bht300einstellungenForm_label_name_weitereEinstellungen = "Weitere Einstellungen"
        lang_bht300einstellungenForm_label_name_scannersystemAnAus = "Scannersystem an/aus"
        lang_bht300einstellungenForm_label_name_scanmengeMitVerpackungseinheitMultiplizieren = "Scanmenge mit Verpackungseinheit multiplizieren"
        lang_bht300einstellungenForm_button_name_speichern = "Speichern"

        ''''programmeinstellungenForm''''
        lang_programmeinstellungenForm_groupBox_name_pfadEinstellungen = "Pfad Einstellungen"
        ' Group box titles for the program settings: path, logo, proxy, proxy details and user
        ' credentials. The proxy details box is captioned with the generic word "Einstellungen"
        ' only.
        lang_programmeinstellungenForm_groupBox_name_logoEinstellungen = "Logo Einstellungen"
        lang_programmeinstellungenForm_groupBox_name_proxy = "Proxy"
        lang_programmeinstellungenForm_groupBox_name_proxyEinstellungen = "Einstellungen"
        lang_programmeinstellungenForm_groupBox_name_benutzerdaten = "Benutzerdaten"
        lang_programmeinstellungenForm_label_name_hauptpfad = "Hauptpfad"
        lang_programmeinstellungenForm_label_name_logoAnAus = "Logo an/aus"
        lang_programmeinstellungenForm_label_name_proxyAnAus = "Proxy an/aus"
        lang_programmeinstellungenForm_label_name_proxyAdresse = "Proxy Adresse"
        lang_programmeinstellungenForm_label_name_port = "Port"
        lang_programmeinstellungenForm_label_name_benutzerAnAus = "Benutzer an/aus"
        lang_programmeinstellungenForm_label_name_benutzername = "Benutzername"
        lang_programmeinstellungenForm_label_name_passwort = "Passwort"
        ' Label for the network domain that goes with the proxy user name and password fields.
        lang_programmeinstellungenForm_label_name_domaen = "Domän"
        lang_programmeinstellungenForm_button_name_logoWaehlen = "Logo wählen"
        lang_programmeinstellungenForm_button_name_speichern = "Speichern"
        ' The identifier itself contains the character Ü. Visual Basic accepts it, but every
        ' reference must use that exact character. An ASCII spelling with Ue names a different
        ' variable.
        lang_programmeinstellungenForm_label_name_EinstellungenAusInternetExplorerÜbernehmen = "Einstellungen aus Internet Explorer übernehmen"

        ''''LieferanschriftWaehlenForm''''
        lang_LieferanschriftWaehlenForm_label_name_Waehlen = "Auswählen"
        ' Two ways to pick a delivery address: select it for now, or select it and store it as the
        ' standard address.
        lang_LieferanschriftWaehlenForm_label_name_WaehlenUndAlsStandardSpeichern = "Lieferadresse auswählen und als Standard-Adresse hinterlegen"

        ''''belsaroZugangsverwaltungForm''''
        lang_belsaroZugangsverwaltungForm_label_name_belsaroZugangsverwaltung = "BELSARO Zugangsverwaltung"
        ' The account-management field labels end in colons, while the grid headers further down
        ' for the same data (name, customer number, user name) do not.
        lang_belsaroZugangsverwaltungForm_label_name_name = "Name:"
        lang_belsaroZugangsverwaltungForm_label_name_benutzername = "Benutzername:"
        lang_belsaroZugangsverwaltungForm_label_name_vbhkundennummer = "BELSARO Kundennummer:"
        lang_belsaroZugangsverwaltungForm_label_name_passwort = "Passwort:"
        lang_belsaroZugangsverwaltungForm_groupbox_name_zugangHinzufuegen = "Zugang hinzufügen"
        lang_belsaroZugangsverwaltungForm_button_name_markiertenZugangloeschen = "markierten Zugang löschen"
        lang_belsaroZugangsverwaltungForm_button_name_hinzufuegen = "Hinzufügen"
        lang_belsaroZugangsverwaltungForm_datagrid_column_name_name = "Name"
        lang_belsaroZugangsverwaltungForm_datagrid_column_name_kundennummer = "Kundennummer"
        lang_belsaroZugangsverwaltungForm_datagrid_column_name_benutzername = "Benutzername"

        ''''WaitForm''''
        lang_WaitForm_label_name_KstWerdenGeladen = "Kostenstellen / Lieferadressen werden aktualisiert bitte warten"
        ' Caption for cancelling the wait window shown while cost centres and delivery addresses
        ' are refreshed.
        lang_WaitForm_label_name_Abbrechen = "Abbrechen"

        ''''ZugangWaehlenForm''''
        lang_ZugangWaehlenForm_label_name_Name = "Bitte Zugang wählen"
        ' The account-selection window uses "Weiter" (continue) as its confirm caption and shows
        ' two columns, name and customer number.
        lang_ZugangWaehlenForm_label_name_Weiter = "Weiter"
        lang_ZugangWaehlenForm_Column_name_Name = "Name"
        lang_ZugangWaehlenForm_Column_name_Kundennummer = "Kundenummer"

        ''''SortimenteAnzeigenForm''''
        lang_SortimenteAnzeigenForm_label_name_Name = "Übersicht Sortimente"
        ' The assortment overview offers refreshing, printing the selected assortment as a barcode
        ' list, and copying all of its articles either into the article database or into the
        ' basket.
        lang_SortimenteAnzeigenForm_label_name_SortimenteAktualisieren = "Sortimente aktualisieren"
        lang_SortimenteAnzeigenForm_label_name_SortimentDruckenBarcode = "Ausgewähltes Sortiment als Barcodeliste drucken"
        lang_SortimenteAnzeigenForm_label_name_AlleArtikelInArtikelDBLaden = "Alle Artikel aus Sortiment in Artikeldatenbank kopieren"
        lang_SortimenteAnzeigenForm_label_name_AlleArtikelInSammelkorbLaden = "Alle Artikel aus Sortiment in Sammelkorb kopieren"
        lang_SortimenteAnzeigenForm_label_Column_Name = "Name"
        lang_SortimenteAnzeigenForm_label_Column_Sortimentsnummer = "Sortimentsnummer"
        lang_SortimenteAnzeigenForm_label_Column_Artikelbezeichnung = "Artikelbezeichnung"
        lang_SortimenteAnzeigenForm_label_Column_BELSAROArtikelnummer = "BELSARO Artikelnummer"
        lang_SortimenteAnzeigenForm_label_Column_Verpackungseinheit = "Verpackungseinheit"
        lang_SortimenteAnzeigenForm_label_Column_Mengeneinheit = "Mengeneinheit"
        lang_SortimenteAnzeigenForm_label_Column_ProduzentenArtikelnummer = "Produzenten Artikelnummer"
        ' The short header "KZ" is also used for the article-flag columns of the customer article
        ' database, each through its own variable.
        lang_SortimenteAnzeigenForm_label_Column_KZ = "KZ"

        ''''WaitSortimentLadenForm''''
        lang_WaitSortimentLadenForm_label_name_Aktualisieren = "Sortimente werden aktualisiert"
        lang_WaitSortimentLadenForm_label_name_Abbrechen = "Abbrechen"

        ''''startform''''
        lang_startform_grpBox_name_auftrag = "Auftrag"
        ' Titles of the five group boxes on the main window: order, customer article database,
        ' header data, delivery address and collection basket.
        lang_startform_grpBox_name_kundenArtikeldatenbank = "Kunden Artikeldatenbank"
        lang_startform_grpBox_name_kopfdaten = "Kopfdaten"
        lang_startform_grpBox_name_lieferanschrift = "Lieferanschrift"
        lang_startform_grpBox_name_sammelkorb = "Sammelkorb"

        ' Ends with "Version " and a trailing space, so a version string appended directly is
        ' separated from the word by exactly one space.
        lang_startform_titel = "lorvinix easyScan Version "
        lang_startform_label_name_kommission = "Kommission"
        lang_startform_label_name_wunschliefertermin = "Wunschliefertermin"
        lang_startform_label_name_interneAuftragsbemerkung = "Interne Auftragsbemerkung"
        lang_startform_label_name_teillieferungErlaubt = "Teillieferung erlaubt"
        ' The address labels from name through phone end in colons, and the combined fields use a
        ' slash, as in "PLZ / Ort" (postcode / town).
        lang_startform_label_name_name = "Name:"
        lang_startform_label_name_name2 = "Name2:"
        lang_startform_label_name_strasseNr = "Strasse / Nr:"
        lang_startform_label_name_plzOrt = "PLZ / Ort:"
        lang_startform_label_name_land = "Land:"
        lang_startform_label_name_nameTelefonnummer = "Name / Tel.Nr.:"
        lang_startform_label_name_belsaroTour = "BELSARO Tour"
        ' Despite the variable's name, the displayed text is "Freie Adresse", meaning an address
        ' entered freely rather than chosen from a list.
        lang_startform_label_name_paketdienst = "Freie Adresse"
        lang_startform_label_name_lieferanschriftwaehlen = "Lieferanschrift wählen"
        lang_startform_button_name_artikelHinzufuegen = "Artikel hinzufügen"
        lang_startform_button_name_gespeicherteArtikeldatenUndListen = "Gespeicherte Artikeldaten und -listen"
        lang_startform_button_name_belsaroSortimenteAnzeigen = "Sortimente anzeigen"
        lang_startform_button_name_bausatzfinder = "Bausatzfinder"
        lang_startform_button_name_bestellvorschlaegeAnzeigenUndLaden = "Bestellvorschläge anzeigen und laden"
        lang_startform_button_name_uebermittelteAuftraegeAnzeigen = "Aufträge verwalten"
        lang_startform_button_name_einstellungen = "Einstellungen"
        lang_startform_button_name_kostenstellenLieferadressenAktualisieren = "Lieferadressen aktualisieren"
        lang_startform_button_name_bht300Einstellungen = "BHT 300 Scannereinstellungen"
        lang_startform_button_name_belsaroZugangsdaten = "BELSARO Zugangsdaten"
        lang_startform_button_name_einstellungenUntermenue = "Einstellungen"
        lang_startform_button_name_programmupdate = "Programmupdate"
        lang_startform_button_name_belsaroKundenportal = "BELSARO Kundenportal"
        lang_startform_button_name_sammelkorbFunktionen = "Sammelkorb Funktionen"
        ' The two transmit captions differ only in the trailing "und drucken" (and print), so the
        ' same order action is offered with and without printing.
        lang_startform_button_name_sammelkorbAlsAuftragZurBelsaroUebermitteln = "Sammelkorb als Auftrag zur BELSARO übermitteln"
        lang_startform_button_name_sammelkorbAlsAuftragZurBelsaroUebermittelnUndDrucken = "Sammelkorb als Auftrag zur BELSARO übermitteln und drucken"
        lang_startform_button_name_preisLiefermengePruefen = "Preis und Liefermenge prüfen"
        lang_startform_button_name_AufschlagrechnerFuerPreisspalte = "Aufschlagsrechner für Preisspalte"
        lang_startform_button_name_SammelkorbAlsBestellvorschlagSpeichern = "Sammelkorb als Bestellvorschlag speichern"
        ' The suffix after the underscore extends the parent entry's name. It groups the standard
        ' save and the cloud save under the entry for saving the basket as an order proposal.
        lang_startform_button_name_SammelkorbAlsBestellvorschlagSpeichern_standardAlsBestellvorschlagSpeichern = "Standard als Bestellvorschlag speichern"
        lang_startform_button_name_SammelkorbAlsBestellvorschlagSpeichern_onlineAlsBelsaro24BestellvoschlagSpeichern = "In CLOUD als Bestellvorschlag speichern"
        lang_startform_button_name_SammelkorbDrucken = "Sammelkorb drucken"
        ' The print options are list, barcode list, catalogue page and labels. The labels entry
        ' has three size variants whose sizes appear as caption text.
        lang_startform_button_name_SammelkorbDrucken_liste = "Liste"
        lang_startform_button_name_SammelkorbDrucken_barcodeliste = "Barcodeliste"
        lang_startform_button_name_SammelkorbDrucken_katalogseite = "Katalogseite"
        lang_startform_button_name_SammelkorbDrucken_etiketten = "Etiketten"
        lang_startform_button_name_SammelkorbDrucken_etiketten_vbhstandard = "BELSARO Standard 105 x 25"
        lang_startform_button_name_SammelkorbDrucken_etiketten_vbhstandardMitPreis = "BELSARO Standard 105 x 25 mit Preis"
        lang_startform_button_name_SammelkorbDrucken_etiketten_belsaroGross = "BELSARO Etikett 105 x 35"
        lang_startform_button_name_SammelkorbLoeschen = "Sammelkorb löschen"
        lang_startform_button_name_SammelkorbAlsauftragUebermittelnSchnellButton = "Sammelkorb als Auftrag übermitteln"

        ' The basket grid headers are abbreviated ("Best. Menge", "Preisdim.", "Prod. Art.Nr.")
        ' compared with the longer labels elsewhere. The delivery column reads "Voraussichtliche
        ' Lieferung" (expected delivery).
        lang_startform_sammelkorb_column_name_bestMenge = "Best. Menge"
        lang_startform_sammelkorb_column_name_liefMenge = "Voraussichtliche Lieferung"
        lang_startform_sammelkorb_column_name_bezeichnung = "Bezeichnung"
        lang_startform_sammelkorb_column_name_preis = "Preis"
        lang_startform_sammelkorb_column_name_preisdimension = "Preisdim."
        lang_startform_sammelkorb_column_name_belsaroInformation = "BELSARO Info"
        lang_startform_sammelkorb_column_name_belsaroArtikelnummer = "BELSARO Artikelnummer"
        lang_startform_sammelkorb_column_name_produzentenartikelnummer = "Prod. Art.Nr."
        lang_startform_sammelkorb_column_name_mengeneinheit = "Mengeneinheit"

        ' Header texts for the customer article database grid, from article image through the
        ' packing unit and EAN to storage location and stock limits.
        lang_startform_kundenArtikeldatenbank_column_name_artikelbild = "Artikelbild"
        lang_startform_kundenArtikeldatenbank_column_name_bezeichnung = "Bezeichnung"
        lang_startform_kundenArtikeldatenbank_column_name_belsaroArtikelnummer = "BELSARO Artikelnummer"
        lang_startform_kundenArtikeldatenbank_column_name_vpe = "VPE"
        lang_startform_kundenArtikeldatenbank_column_name_mengeneinheit = "Mengeneinheit"
        lang_startform_kundenArtikeldatenbank_column_name_ean = "EAN"
        lang_startform_kundenArtikeldatenbank_column_name_produzentenartikelnummer = "Prod. Art.Nr."
        lang_startform_kundenArtikeldatenbank_column_name_lagerort = "Lagerort"
        ' MIN and MAX are written in capitals, and "Richtmenge" is the guide quantity shown
        ' alongside them.
        lang_startform_kundenArtikeldatenbank_column_name_min = "MIN"
        lang_startform_kundenArtikeldatenbank_column_name_max = "MAX"
        lang_startform_kundenArtikeldatenbank_column_name_richtmenge = "Richtmenge"
        lang_startform_kundenArtikeldatenbank_column_name_artikelkennzeichen = "KZ"

        'Drucken'
        lang_Drucken_Menge = "Menge"
        ' Column and title texts for printed output: quantity, article number, description, price
        ' and price unit.
        lang_Drucken_Artikelnummer = "Artikelnummer"
        lang_Drucken_Bezeichnung = "Bezeichnung"
        lang_Drucken_Preis = "Preis"
        lang_Drucken_Preiseinheit = "Preiseinheit"
        lang_Drucken_titel = "lorvinix easyScan"
        ' The leading and trailing spaces make page numbering join cleanly. "Seite " & 2 & " von "
        ' & 5 gives "Seite 2 von 5".
        lang_Drucken_seite = "Seite "
        lang_Drucken_von = " von "
        lang_Drucken_Barcode = "Barcode"
        ' These four values are bare name stems without an extension. If one is used as a file
        ' name, it must avoid characters that Windows forbids in file names, such as / or :.
        lang_Drucken_Dateiname_Artikelliste = "Artikelliste"
        lang_Drucken_Dateiname_Barcodeliste = "Barcodeliste"
        lang_Drucken_Dateiname_Katalog = "Katalog"
        lang_Drucken_Dateiname_Etiketten = "Etiketten"

        ' Title text for a save-file dialog.
        lang_Dialoge_SpeichernUnter = "Datei speichern unter"

        ''''artikelHinzufuegenForm'''
        lang_artikelHinzufuegenForm_label_name_artikelnummer = "Artikelnummer"
        ' The add-article form labels cover the article number, a selection box, both
        ' article-number kinds, the packing unit and the order quantity, plus search and add
        ' buttons.
        lang_artikelHinzufuegenForm_label_name_artikelAuswahlbox = "Artikel Auswahlbox"
        lang_artikelHinzufuegenForm_label_name_belsaroArtikelnummer = "BELSARO Artikelnummer"
        lang_artikelHinzufuegenForm_label_name_produzentenArtikelnummer = "Produzenten Artikelnummer"
        lang_artikelHinzufuegenForm_label_name_verpackungseinheit = "Verpackungseinheit"
        lang_artikelHinzufuegenForm_label_name_bestellmenge = "Bestellmenge"
        lang_artikelHinzufuegenForm_button_name_suchen = "Suchen"
        lang_artikelHinzufuegenForm_button_name_hinzufuegen = "Hinzufügen"

        'escanImportAuswahl'
        lang_ArtikelImportConfig_FormUeberschrift = "Artikel importieren"
        ' Captions for the article import configuration: saved settings, file encoding, separator,
        ' and a choice of target, either the article database or the basket.
        lang_ArtikelImportConfig_Label_Gespeicherte_Einstellungen = "Gespeicherte Einstellungen"
        lang_ArtikelImportConfig_Label_Datei_Zeichencodierung = "Datei Zeichencodierung:"
        lang_ArtikelImportConfig_Label_Trennzeichen = "Trennzeichen:"
        lang_ArtikelImportConfig_Radiobutton_Artikeldatenbank = "Artikeldatenbank"
        lang_ArtikelImportConfig_Radiobutton_Sammelkorb = "Sammelkorb"
        lang_ArtikelImportConfig_Label_Datenbankfelder = "Datenbankfelder"
        lang_ArtikelImportConfig_Label_Dateifelder = "Dateifelder"
        ' The field mapping is shown as database fields, file fields and the joins between them,
        ' with a button to join a selected pair.
        lang_ArtikelImportConfig_Label_Zusammenfuehrungen = "Zusammenführungen"
        lang_ArtikelImportConfig_Button_Zusammenfuehren = "Zusammenführen"
        lang_ArtikelImportConfig_Button_DatenimportSpeichern = "Datenimport speichern"
        lang_ArtikelImportConfig_Button_DatenimportStarten = "Datenimport starten"
        lang_ArtikelImportConfig_Button_DateiWaehlen = "Datei wählen"
        lang_ArtikelImportConfig_Texte_DateiWaehlen = "Datei wählen"
        lang_ArtikelImportConfig_Texte_nichtAlleArtikel = "Es konnten nicht alle Artikel importiert werden!"
        ' The text tells the user that special characters are not allowed. This routine only
        ' stores the message and enforces nothing itself.
        lang_ArtikelImportConfig_Texte_GebenSieEinenNamenEin = "Geben Sie einen Namen ein. Sonderzeichen nicht erlaubt!"
        lang_ArtikelImportConfig_Texte_Einstellungsname = "Einstellungsname"
        lang_ArtikelImportConfig_Texte_EinstellungWirklichLoeschen = "Einstellung wirklich löschen?"
        lang_ArtikelImportConfig_Texte_Datenbankfeld = "Datenbankfeld"
        lang_ArtikelImportConfig_Texte_Dateifeld = "Dateifeld"
        lang_ArtikelImportConfig_Texte_Auftragsart = "Auftragsart"

        ' From here on, the assignments no longer follow the per-form grouping: settings,
        ' kit-finder, main-window and print entries are interleaved. Look a text up by variable
        ' name rather than by section.
        lang_startform_button_name_Import = "Dateien importieren"
        lang_startform_button_name_Import_KlaesZubehoer = "Klaes Zubehörlisten Z10 (hoffmann-datenservice)"
        lang_startform_OpenDialog_name_Import_KlaesZubehoer = "Klaes Zubehördatei wählen"
        lang_programmeinstellungenForm_groupBox_name_weitereEinstellungen = "Weitere Einstellungen"
        ' Caption for the settings option that allows adding articles entered by hand.
        lang_programmeinstellungenForm_checkbox_Pseudo_zulassen = "Pseudoartikel hinzufügen"
        ' A warning that the stored kits are out of date, naming the button that refreshes them.
        lang_bausaetze_msgbox_es_gibt_neue_Bausaetze = "Bausätze sind nicht mehr auf dem aktuellen Stand. Bitte den Button, Bausätze aktualisieren drücken!"
        lang_startform_Artikelimport_in_Kundenartikeldatenbank = "Artikelimport Konfigurator"
        lang_startform_csv_Datei = "CSV Datei"
        lang_startform_Artikelimport_Voreingestellte_Importe = "Voreingestellte Importe"
        ' More database column headers follow: supplier article number, description, own article
        ' number and another "KZ" flag header.
        lang_startform_kundenArtikeldatenbank_column_name_LiefArtNr = "LiefArtNr"
        lang_startform_kundenArtikeldatenbank_column_name_Beschreibung = "Beschreibung"
        lang_startform_kundenArtikeldatenbank_column_name_EigenArtNr = "Eigene ArtikelNr"
        lang_startform_kundenArtikeldatenbank_column_name_Kennzeichen = "KZ"
        ' Confirmation shown after the selected kit articles have been moved into the basket.
        lang_bausatzfinder_msgbox_inhalt_erfolgsmeldung_Artikeluebernahme = "Alle ausgewählten Artikel wurden in den Sammelkorb übernommen."
        lang_artikelbildanzeigen_drucken = "Drucken"
        ' A print header for the producer article number, written with spaces after the
        ' abbreviation dots, unlike the basket and database headers.
        lang_Drucken_ProduzentenArtikelnummer = "Prod. Art. Nr."


        '''''''''DEUTSCH END''''''''''''''
    End Sub


End Module
