Partial Module languageModule

    ''' <summary>
    ''' Writes the Dutch text into each of these variables, one plain assignment per text. Nothing
    ''' here is read back or depends on another line, so the order of the statements does not
    ''' matter. Calling the method again just writes the same values a second time. A variable that
    ''' has no line here keeps whatever value it held before the call, so every new text needs its
    ''' own line in this method.
    ''' </summary>
    Private Sub niederlaendisch()

        ' Visual Basic strings have no backslash escapes. A double quote inside a text must be
        ' written as two double quotes. Punctuation such as the exclamation marks is part of the
        ' text and is shown exactly as written.
        lang_messages_KeinBenutzerGewaehlt = "Geen gebruiker gekozen!"
        ' Each message text is stored exactly as typed, including its closing mark. This one and
        ' the next end in an exclamation mark, while the line after them has no closing
        ' punctuation at all. Changing or adding a closing mark changes only the stored text,
        ' since nothing in this method joins or edits the values.
        lang_messages_ArtikelHinzugefuegt = "Artikel toegevoegd!"
        ' Case inside a literal is kept as written, so "databank" here and a capitalised
        ' "Databank" would be two different texts. Assigning a literal does not change its case.
        lang_messages_ArtikelDatenbankKopieren = "Artikel in databank kopieren"
        ' Two sentences share this one literal. Between them there is only ". ", a full stop and a
        ' single space, and no line break is stored. Any wrapping of this long message is left to
        ' whatever displays it.
        lang_messages_AlleArtikelInDBKopieren = "Alle artikelen worden vanuit het assortiment in de databank gekopieert. De voortgang kan afhankelijk van het aantal artikelen lang duren."
        lang_messages_BitteZugangsdatenPruefen = "Inlogdata bevestigen!"
        ' This text ends with no full stop or exclamation mark, unlike its neighbours. Joining
        ' anything straight onto it would run on after the last word with no gap.
        lang_messages_BitteLogoWaehlen = "Logo kiezen aub"
        lang_messages_BitteDenStammordnerWaehlen = "AUB de hoofdmap kiezen"
        ' The text starts with a lowercase letter. Nothing in this method capitalises values, so
        ' it keeps that lowercase start wherever the variable is read.
        lang_messages_ErstEinenNamenEingeben = "eerst een naam ingeven!"
        lang_messages_BestellvorschlagKonnteNichtGeladenWerden = "Bestelling kan niet geladen worden!"
        lang_messages_EineGueltigeMengeEingeben = "Een geldige hoeveelheid ingeven!"
        ' The literal contains a full stop in the middle and another at the end, giving two
        ' sentences in one value. The second sentence is not a separate variable and cannot be
        ' shown on its own.
        lang_messages_BitteEingabePruefenAlleFelderMuessenGefuelltSein = "AUB alles nakijken. Alle velden moeten gevuld zijn."
        lang_messages_ScannerdatenGehenVerloren = "Scannerdata gaat verloren!"
        lang_messages_BitteRichtigeMengeEingeben = "AUB juiste hoeveelheid ingeven!"
        lang_messages_WennSieAbbrechenWirdKeinArtikelUebernommen = "Wanneer u afbreekt worden er geen artikelen mee overgenomen!"
        lang_messages_Abbruch = "Afbreken"
        ' This is one of the longest texts here and again holds two sentences in a single literal.
        ' The capital "U" inside the second sentence is part of the stored value as typed.
        lang_messages_ArtikelMehrfachAuswahl = "Er wordt een barcode gescant, waarbij meerdere artikelnummers naar voren komen. Kiest U aub het juiste artikel."
        lang_messages_ArtikelnummerNichtGefunden = "Artikelnummer niet gevonden"
        ' The text ends in a question mark, so it reads as a question to the user. The wording is
        ' fixed here, and any choice offered with it is not part of this value.
        lang_messages_ArtikelnummerInbekanntMoechtenSieDenArtikelDennochHinzufuegen = "Artikelnummer onbekend. Wilt u het artikel alsnog toevoegen?"
        ' The hyphen in "offline-bestelmandje" is plain text inside the quotes. It is not an
        ' operator and splits nothing.
        lang_messages_AuftragErfolgreichAlsOfflineWarenkorbGespeichert = "Opdracht succesvol als offline-bestelmandje opgeslagen!"
        lang_messages_BestellvorschlagKonnteNichtGeloeschtWerden = "Bestelling kan niet verwijderd worden!"
        ' The closing colon and space belong to the text, so anything placed directly after it
        ' stays separated. Trimming the space would run the next word into the colon.
        lang_messages_FolgendeArtikelKonntenNicht = "Het volgende artikel kan niet overdragen worden: "
        ' This text has no closing punctuation after its final word. Appending "X" directly would
        ' give "...Ingave foutX", so a caller that adds text here must supply its own separator.
        lang_messages_SammelkorbPruefen = "AUB bestellingen in het mandje goedkeuren. Ingave fout"
        lang_messages_KommissionEingeben = "AUB een referentie ingeven!"
        ' Short messages like this and the next two each stand alone in their own variable. Shared
        ' wording between them does not link their values.
        lang_messages_KeineArtikelVorhanden = "Geen artikel beschikbaar!"
        lang_messages_LieferadressePruefen = "AUB leveradres goedkeuren!"
        lang_messages_AuftragErfolgreichUebermittelt = "Overdracht is succesvol!"
        ' This text ends in a colon and a space, while the one below has neither. They are
        ' separate variables and cannot stand in for each other without changing the output.
        lang_messages_Gesamtwert = "Totale waarde: "
        lang_messages_GesamtAuftragswert = "Totale waarde"
        ' A full sentence with no closing full stop. It is stored as written, without punctuation
        ' being added.
        lang_messages_ErsteLieferadresseGewaehlt = "Het eerste leveradres wordt als standaard leveradres gevoerd"
        ' The trailing space is part of the stored text. Removing it changes how anything appended
        ' after this text is spaced.
        lang_messages_SieHabenEinenZuschnittartikelGewaehlt = "U heeft een artikel gekozen, welke goedgekeurd kan worden! "
        lang_messages_MochtenSieDenArtikelZuschneidenLassen = "Möchten Sie den Artikel zuschneiden lassen?"
        ' Two sentences in one literal, separated by ". ". The full stop at the very end belongs
        ' to the stored value.
        lang_messages_keineArtikelHinzufuegenDatenWerdenVerarbeitet = "Er kunnen geen artikelen toegevoegd worden. Er wordt momenteel data verwerkt."

        'senderForm
        'no information available

        'artikelMehrfachauswahlForm
        lang_artikelMehrfachauswahlForm_label_name_artikelbezeichnung = "Omschrijving"
        ' Every window has its own variable, even where the Dutch text is the same as elsewhere.
        ' Editing this caption leaves the matching captions of other windows unchanged.
        lang_artikelMehrfachauswahlForm_label_name_belsaroArtikelnummer = "BELSARO Artikelnummer"
        ' The same text is assigned to six other variables in this method, for other windows and
        ' for printing. Editing this line changes none of them.
        lang_artikelMehrfachauswahlForm_label_name_produzentenArtikelnummer = "Fabrikanten Artikelnummer"
        ' The same three-letter text is assigned again for the start window's article grid further
        ' down. The two assignments are independent, so a change to one leaves the other as it
        ' was.
        lang_artikelMehrfachauswahlForm_label_name_ean = "EAN"

        'bausatzArtikelAnzeigeForm
        'no information available

        'BHT300ArtikelAnzeigeForm
        lang_BHT300ArtikelAnzeigeForm_button_name_speichern = "Artikellijst als bestelling opslaan"
        ' This button caption and the save caption above it for the same window differ only in
        ' their verbs and targets. Each one is a separate literal.
        lang_BHT300ArtikelAnzeigeForm_button_name_hinzufuegen = "Artikellijst aan het mandje toevoegen"
        lang_BHT300ArtikelAnzeigeForm_datagrid_column_name_Bezeichnung = "Omschrijving"
        lang_BHT300ArtikelAnzeigeForm_datagrid_column_name_Artikelnummer = "Artikelnummer"
        ' This short column caption is repeated word for word for the start window's article grid.
        ' Neither assignment reads from the other.
        lang_BHT300ArtikelAnzeigeForm_datagrid_column_name_VPE = "VE"
        lang_BHT300ArtikelAnzeigeForm_datagrid_column_name_Mengeneinheit = "Hoeveelheidseenheid"
        ' The same text is used for the order quantity label of the quantity window and the
        ' add-article window. There it appears once with a trailing colon and once without, as
        ' separate variables.
        lang_BHT300ArtikelAnzeigeForm_datagrid_column_name_Bestellmenge = "Bestelhoeveelheid"

        'mengeneingabeForm
        lang_MengeneingabeForm_label_name_Verpackungseinheit = "Verpakkingseenheid:"
        ' This label ends in a colon with no space after it, unlike the total-value text, which
        ' has a space after its colon. Joining "5" straight on gives "Bestelhoeveelheid:5".
        lang_MengeneingabeForm_label_name_Bestellmenge = "Bestelhoeveelheid:"
        ' The lowercase "ok" is kept as typed. The same two letters are assigned again near the
        ' end of the method to a message variable, and the two are not connected.
        lang_MengeneingabeForm_label_button_ok = "ok"
        ' Cancel captions differ between windows in both wording and case. Here it is lowercase
        ' "annuleren", while elsewhere "Afbreken" or "afbreken" is used. Each window reads its own
        ' variable, so matching them needs an edit on each line.
        lang_MengeneingabeForm_label_button_abbrechen = "annuleren"

        'PseudoartikelEingabeForm
        lang_PseudoartikelEingabeForm_label_name_ArtikelHinzufuegen = "Artikel toevoegen"
        lang_PseudoartikelEingabeForm_label_name_Artikelnummer = "Artikelnummer"
        lang_PseudoartikelEingabeForm_label_name_Artikelbeschreibung = "Artikelomschrijving"
        lang_PseudoartikelEingabeForm_label_name_Menge = "Aantal"
        lang_PseudoartikelEingabeForm_button_name_hinzufuegen = "toevoegen"
        ' This caption repeats the cancel text of the quantity window, but it is its own
        ' assignment. Editing one leaves the other as it was.
        lang_PseudoartikelEingabeForm_button_name_abbrechen = "annuleren"

        'ScannerArtikeldatenWerdenVerarbeitetForm
        lang_ScannerArtikeldatenWerdenVerarbeitetForm_label_name_ScannerdatenWerdenVerarbeitet = "Scandata wordt verzonden. Een moment AUB!"
        lang_ScannerArtikeldatenWerdenVerarbeitetForm_button_name_Abbrechen = "Abbrechen"

        'aufschlagrechnerForm
        'no information available

        'bausatzfinderForm
        lang_bausatzfinderForm_label_name_lorvinixBausatzfinder = "Lorvinix Beslagmanager"
        ' Each label text of this window is assigned on its own line. Captions that look alike
        ' across windows, such as the column texts below, are still separate values.
        lang_bausatzfinderForm_label_name_bausatzdateien = "Beslag"
        lang_bausatzfinderForm_label_name_artikelgruppen = "Uitvoering"
        lang_bausatzfinderForm_label_name_artikel = "Stuklijst"
        ' This caption is stored in lowercase while the labels around it start with a capital. The
        ' case shown is the case assigned.
        lang_bausatzfinderForm_label_name_metadaten = "metadaten"
        lang_bausatzfinderForm_button_name_bausaetzeAktualisieren = "Beslagmanager actualiseren"
        ' This long button caption is one literal. Any shortening to fit a button has to be done
        ' here, because the method stores the full text.
        lang_bausatzfinderForm_button_name_alleAusgewaehltenArtikelInDenSammelkorbUebernehmen = "Alle aangevinkte artikelen in bestelling opnemen"
        lang_bausatzfinderForm_datagrid_column_name_verfuegbareBausatzdateien = "Beschikbare data"
        lang_bausatzfinderForm_datagrid_column_name_artikelnummer = "Artikelnummer"
        lang_bausatzfinderForm_datagrid_column_name_bezeichung = "Omschrijving"
        ' "aantal" is lowercase here but capitalised in the pseudo-article and order-history
        ' windows. These are three different variables with their own case.
        lang_bausatzfinderForm_datagrid_column_name_menge = "aantal"
        lang_bausatzfinderForm_datagrid_column_name_produzentenartikelnummer = "Fabrikanten Artikelnummer"
        ' This holds the same text as the description column two lines up, yet it is a second
        ' variable for the metadata grid. The two can be changed independently.
        lang_bausatzfinderForm_datagrid_column_name_bezeichungMetaDaten = "Omschrijving"
        lang_bausatzfinderForm_datagrid_column_name_wertMetaDaten = "Waarde"

        'selectBenutzerForm
        'no information available

        'uebermittelteAuftraegeAnzeigenForm
        lang_UebermittelteAuftraegeAnzeigenForm_label_name_auftraege = "Order"
        ' "Posities" is assigned both as this label and as a column caption a few lines down. The
        ' two are separate assignments that happen to match.
        lang_UebermittelteAuftraegeAnzeigenForm_label_name_position = "Posities"
        lang_UebermittelteAuftraegeAnzeigenForm_button_name_auftragInSammelkorbLaden = "Opdracht in Mandje opladen"
        lang_UebermittelteAuftraegeAnzeigenForm_button_name_auftragAusListeLoeschen = "Opdracht uit de lijst halen"
        ' The same lowercase "referentie" is used for the start window's commission label. The two
        ' assignments do not depend on each other.
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_kommission = "referentie"
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_datum = "Datum"
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_information = "informatie"
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_positionen = "Posities"
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_bezeichnung = "Omschrijving"
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_artikelnummer = "Artikelnummer"
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_menge = "Aantal"

        'bestellvorschlaegeForm
        lang_bestellvorschlagForm_button_name_onlineScanBestellvorschlaegeLaden = "Online scan bestelling laden"
        lang_bestellvorschlagForm_button_name_bestellvorschlaegeLoeschen = "Bestelling verwijderen"
        lang_bestellvorschlagForm_button_name_ladenUndLoeschen = "Laden en verwijderen"
        lang_bestellvorschlagForm_button_name_nurLaden = "alleen laden"
        lang_bestellvorschlagForm_datagrid_column_name_name = "Naam"
        ' Multi-word column captions such as this one are single literals that include their inner
        ' spaces.
        lang_bestellvorschlagForm_datagrid_column_name_erstellungsdatum = "Datum van aanmaak"
        lang_bestellvorschlagForm_datagrid_column_name_anzahlDerPositionen = "Aantal posities"
        lang_bestellvorschlagForm_datagrid_column_name_Dateipfad = "Pad"

        'BestellvorschlagSpeichernForm
        lang_BestellvorschlagSpeichernForm_label_name_NameBestellvorschlag = "Naam voor bestelling"
        ' "Afbreken" with a capital is also the text of the general cancel message and the
        ' range-loading wait window. Those are separate variables with the same value.
        lang_BestellvorschlagSpeichernForm_button_name_abbrechen = "Afbreken"
        lang_BestellvorschlagSpeichernForm_button_name_weiter = "Verder"

        'bht300einstellungenForm
        lang_bht300einstellungenForm_label_name_name = "BHT300 instellingen"
        ' Each line of this settings window assigns its own text. Two windows that both use
        ' "Opslaan" for their save button do so through different variables.
        lang_bht300einstellungenForm_label_name_comportWaehlen = "Compoort kiezen"
        lang_bht300einstellungenForm_label_name_weitereEinstellungen = "Overige instellingen"
        ' The slash in "aan/uit" is a literal character. The same on/off pattern recurs in the
        ' program-settings labels as separate texts.
        lang_bht300einstellungenForm_label_name_scannersystemAnAus = "Scannersysteem aan/uit"
        ' This label is one of the longer texts and is stored in full as one value. Nothing here
        ' shortens or abbreviates it.
        lang_bht300einstellungenForm_label_name_scanmengeMitVerpackungseinheitMultiplizieren = "Gescande hoeveelheid met verpakkingshoeveelheid multipliceren"
        ' This has the same value as the program-settings save button, but each window has its own
        ' variable.
        lang_bht300einstellungenForm_button_name_speichern = "Opslaan"

        'DownloadFortschrittForm
        'no information available
        'DownloadFortschrittKatalogdatenForm
        'no information available

        'programmeinstellungenForm
        lang_programmeinstellungenForm_groupBox_name_pfadEinstellungen = "Pad instellingen"
        lang_programmeinstellungenForm_groupBox_name_logoEinstellungen = "Logo instellingen"
        lang_programmeinstellungenForm_groupBox_name_proxy = "Proxy"
        lang_programmeinstellungenForm_groupBox_name_proxyEinstellungen = "Instellingen"
        lang_programmeinstellungenForm_groupBox_name_benutzerdaten = "Gebruikersinstellingen"
        ' The group box texts above and the labels from here on share the program-settings prefix.
        ' Each is still its own variable, read independently.
        lang_programmeinstellungenForm_label_name_hauptpfad = "Hoofdpad"
        lang_programmeinstellungenForm_label_name_logoAnAus = "Logo aan/uit"
        lang_programmeinstellungenForm_label_name_proxyAnAus = "Proxy aan/uit"
        lang_programmeinstellungenForm_label_name_proxyAdresse = "Proxy adres"
        lang_programmeinstellungenForm_label_name_port = "Poort"
        lang_programmeinstellungenForm_label_name_benutzerAnAus = "Gebruiker aan/uit"
        lang_programmeinstellungenForm_label_name_benutzername = "Gebruikersnummer"
        ' This label has no trailing colon, while the access-management window's password label
        ' has one. Keeping both forms means two separate assignments.
        lang_programmeinstellungenForm_label_name_passwort = "Wachtwoord"
        lang_programmeinstellungenForm_label_name_domaen = "Domein"
        lang_programmeinstellungenForm_button_name_logoWaehlen = "Logo kiezen"
        ' This is a second save caption with the same text as the scanner settings window, stored
        ' in a different variable.
        lang_programmeinstellungenForm_button_name_speichern = "Opslaan"

        'LieferanschriftWaehlenForm
        lang_programmeinstellungenForm_label_name_EinstellungenAusInternetExplorerÜbernehmen = "Instellingen van het internet overnemen"
        lang_LieferanschriftWaehlenForm_label_name_Waehlen = "Selecteren"
        ' This long caption is a single literal with its spaces kept. It describes two actions in
        ' one text, not two separate values.
        lang_LieferanschriftWaehlenForm_label_name_WaehlenUndAlsStandardSpeichern = "Leveringsadres selecteren en standaard leveradres opslaan"

        'belsaroZugangsverwaltungForm
        lang_belsaroZugangsverwaltungForm_label_name_belsaroZugangsverwaltung = "BELSARO Acces management"
        ' The labels of this window end in a colon with no trailing space. A value joined straight
        ' onto one of them would touch the colon.
        lang_belsaroZugangsverwaltungForm_label_name_name = "Naam:"
        lang_belsaroZugangsverwaltungForm_label_name_benutzername = "Gebruikersnummer:"
        lang_belsaroZugangsverwaltungForm_label_name_vbhkundennummer = "BELSARO klantnummer:"
        lang_belsaroZugangsverwaltungForm_label_name_passwort = "Wachtwoord:"
        lang_belsaroZugangsverwaltungForm_groupbox_name_zugangHinzufuegen = "Toegang"
        ' The button and column captions of this window follow the labels. Each one is assigned
        ' once in this method.
        lang_belsaroZugangsverwaltungForm_button_name_markiertenZugangloeschen = "Gemarkeerde toegang verwijderen"
        lang_belsaroZugangsverwaltungForm_button_name_hinzufuegen = "Toevoegen"
        lang_belsaroZugangsverwaltungForm_datagrid_column_name_name = "Naam"
        ' This column caption has the same text as the access-selection window's customer-number
        ' column. Both are assigned separately.
        lang_belsaroZugangsverwaltungForm_datagrid_column_name_kundennummer = "Klantnummer"
        lang_belsaroZugangsverwaltungForm_datagrid_column_name_benutzername = "Gebruikersnummer"

        'WaitForm
        lang_WaitForm_label_name_KstWerdenGeladen = "Leveringsadresse wordt geactualiseerd, een moment aub"
        ' Lowercase "afbreken" here differs in case from the range-loading wait window's
        ' "Afbreken". Each is its own variable.
        lang_WaitForm_label_name_Abbrechen = "afbreken"

        'ZugangWaehlenForm
        lang_ZugangWaehlenForm_label_name_Name = "AUB toegang kiezen"
        ' "Verder" is also the continue caption of the order-save window, through a different
        ' variable.
        lang_ZugangWaehlenForm_label_name_Weiter = "Verder"
        lang_ZugangWaehlenForm_Column_name_Name = "Naam"
        lang_ZugangWaehlenForm_Column_name_Kundennummer = "Klantnummer"

        'SortimenteAnzeigenForm
        lang_SortimenteAnzeigenForm_label_name_Name = "Overzicht assortiment"
        lang_SortimenteAnzeigenForm_label_name_SortimenteAktualisieren = "Assortiment actualiseren"
        ' The capital "B" in "Barcode" sits in the middle of the sentence and is kept exactly as
        ' typed.
        lang_SortimenteAnzeigenForm_label_name_SortimentDruckenBarcode = "Gekozen assortiment als Barcode afdrukken"
        lang_SortimenteAnzeigenForm_label_name_AlleArtikelInArtikelDBLaden = "Alle artikelen uit de databank kopieren"
        lang_SortimenteAnzeigenForm_label_name_AlleArtikelInSammelkorbLaden = "Alle artikelen uit het assortiment in het mandje kopieren"
        lang_SortimenteAnzeigenForm_label_Column_Name = "Naam"
        lang_SortimenteAnzeigenForm_label_Column_Sortimentsnummer = "Assortimentsnummer"
        lang_SortimenteAnzeigenForm_label_Column_Artikelbezeichnung = "Artikelomschrijving"
        lang_SortimenteAnzeigenForm_label_Column_BELSAROArtikelnummer = "BELSARO Artikelnummer"
        lang_SortimenteAnzeigenForm_label_Column_Verpackungseinheit = "Verpakkingseenheid"
        ' This column caption is assigned only for this window. The other unit-of-quantity
        ' captions in the method use different wording.
        lang_SortimenteAnzeigenForm_label_Column_Mengeneinheit = "volume eenheid"
        lang_SortimenteAnzeigenForm_label_Column_ProduzentenArtikelnummer = "Fabrikanten Artikelnummer"
        ' The two letters are kept as they stand. The same text is assigned to two start window
        ' columns further down, each through its own variable.
        lang_SortimenteAnzeigenForm_label_Column_KZ = "KZ"

        'WaitSortimentLadenForm
        lang_WaitSortimentLadenForm_label_name_Aktualisieren = "Assortiment wordt geactualiseerd"
        ' This is the last caption for this window before the start window block begins.
        lang_WaitSortimentLadenForm_label_name_Abbrechen = "Afbreken"

        'startform
        lang_startform_grpBox_name_auftrag = "Opdracht"
        ' The same text is reused as a radio-button caption in the import configuration window. It
        ' is stored there as a separate value.
        lang_startform_grpBox_name_kundenArtikeldatenbank = "Artikelnummer Verzameling"
        lang_startform_grpBox_name_kopfdaten = "order"
        lang_startform_grpBox_name_lieferanschrift = "afleveradres"
        ' This group box caption matches the other radio-button caption of the import
        ' configuration window. Changing it here does not change that one.
        lang_startform_grpBox_name_sammelkorb = "Artikeloverzicht"
        ' The trailing space keeps the title apart from anything appended to it. Appending "X"
        ' gives "lorvinix easyScan Version X" rather than "lorvinix easyScan VersionX".
        lang_startform_titel = "lorvinix easyScan Version "
        lang_startform_label_name_kommission = "referentie"
        lang_startform_label_name_wunschliefertermin = "Gewenste leverdatum"
        lang_startform_label_name_interneAuftragsbemerkung = "Interne referentie"
        lang_startform_label_name_teillieferungErlaubt = "Deelleveringen toegelaten"
        ' This label and the next end in a colon. The digit in "Naam2:" is part of the literal and
        ' is not computed.
        lang_startform_label_name_name = "Naam:"
        lang_startform_label_name_name2 = "Naam2:"
        lang_startform_label_name_strasseNr = "Adres:"
        lang_startform_label_name_plzOrt = "Plaats:"
        lang_startform_label_name_land = "Land:"
        ' The slash and the full stop in "tel. Nr" are plain characters of the text.
        lang_startform_label_name_nameTelefonnummer = "Naam/tel. Nr"
        lang_startform_label_name_belsaroTour = "BELSARO TOUR"
        lang_startform_label_name_paketdienst = "Pakketdienst"
        lang_startform_label_name_lieferanschriftwaehlen = "Afleverdag kiezen"
        lang_startform_button_name_artikelHinzufuegen = "Artikel toevoegen"
        lang_startform_button_name_gespeicherteArtikeldatenUndListen = "Opgeslagen bestellingen en bestelhistorie"
        lang_startform_button_name_belsaroSortimenteAnzeigen = "Assortiment tonen"
        ' "Zoeken" is also the search button caption of the add-article window, held in a separate
        ' variable.
        lang_startform_button_name_bausatzfinder = "Zoeken"
        lang_startform_button_name_bestellvorschlaegeAnzeigenUndLaden = "Opgeslagen bestellingen"
        lang_startform_button_name_uebermittelteAuftraegeAnzeigen = "historie overgedragen bestellingen"
        lang_startform_button_name_einstellungen = "Instellingen"
        lang_startform_button_name_kostenstellenLieferadressenAktualisieren = "Afleveradres actualiseren"
        lang_startform_button_name_bht300Einstellungen = "BHT 300 Scannerinstellingen"
        lang_startform_button_name_belsaroZugangsdaten = "BELSARO toegangsinstellingen"
        lang_startform_button_name_einstellungenUntermenue = "Instellingen"
        lang_startform_button_name_programmupdate = "Programma update"
        lang_startform_button_name_belsaroKundenportal = "BELSARO klantenportaal"
        lang_startform_button_name_sammelkorbFunktionen = "Artikeloverzicht Functies"
        ' This caption and the next differ only by the words "en afdrukken" at the end. Each is a
        ' complete literal rather than one being built from the other.
        lang_startform_button_name_sammelkorbAlsAuftragZurBelsaroUebermitteln = "Artikeloverzicht versturen naar BELSARO Nederland"
        lang_startform_button_name_sammelkorbAlsAuftragZurBelsaroUebermittelnUndDrucken = "Artikeloverzicht versturen naar BELSARO Nederland en afdrukken"
        lang_startform_button_name_preisLiefermengePruefen = "Prijs en leverhoeveelheid goedkeuren"
        lang_startform_button_name_AufschlagrechnerFuerPreisspalte = "Orderrekenhulp voor prijsbepalingen"
        lang_startform_button_name_SammelkorbAlsBestellvorschlagSpeichern = "Open order opslaan"
        ' Sub-menu captions carry the parent button name in their variable name. They are still
        ' independent assignments.
        lang_startform_button_name_SammelkorbAlsBestellvorschlagSpeichern_standardAlsBestellvorschlagSpeichern = "Als standaard bestelling opslaan"
        lang_startform_button_name_SammelkorbAlsBestellvorschlagSpeichern_onlineAlsBelsaro24BestellvoschlagSpeichern = "Online als BELSARO24 bestelling opslaan"
        lang_startform_button_name_SammelkorbDrucken = "Opties voor overzicht afdrukken"
        lang_startform_button_name_SammelkorbDrucken_liste = "Lijst"
        lang_startform_button_name_SammelkorbDrucken_barcodeliste = "Barcode overzicht"
        lang_startform_button_name_SammelkorbDrucken_katalogseite = "catalogus bladzijde"
        lang_startform_button_name_SammelkorbDrucken_etiketten = "Etiketten"
        ' "105 * 25" is plain text inside the quotes. The asterisk is not the multiplication
        ' operator here, so no number is calculated.
        lang_startform_button_name_SammelkorbDrucken_etiketten_vbhstandard = "BELSARO standaad 105 * 25"
        ' This caption is the previous one with " met prijs" added, written out as a full literal
        ' of its own.
        lang_startform_button_name_SammelkorbDrucken_etiketten_vbhstandardMitPreis = "BELSARO standaad 105 * 25 met prijs"
        ' The numbers and the asterisk are literal characters, just as in the two captions above.
        lang_startform_button_name_SammelkorbDrucken_etiketten_belsaroGross = "BELSARO etiket 105 * 35"
        lang_startform_button_name_SammelkorbLoeschen = "Overzicht verwijderen"
        lang_startform_button_name_SammelkorbAlsauftragUebermittelnSchnellButton = "Mandje als opdracht versturen"
        ' The ordered and delivered quantity column texts form a pair, but each has its own
        ' variable and can be changed alone.
        lang_startform_sammelkorb_column_name_bestMenge = "Bestelde hoeveelheid"
        lang_startform_sammelkorb_column_name_liefMenge = "Geleverde hoeveelheid"
        lang_startform_sammelkorb_column_name_bezeichnung = "Omschrijving"
        lang_startform_sammelkorb_column_name_preis = "Prijs"
        ' "Prijseenheid" is also the print column text for price unit, assigned separately under
        ' the printing block.
        lang_startform_sammelkorb_column_name_preisdimension = "Prijseenheid"
        lang_startform_sammelkorb_column_name_belsaroInformation = "BELSARO INFO"
        lang_startform_sammelkorb_column_name_belsaroArtikelnummer = "BELSARO Artikelnummer"
        lang_startform_sammelkorb_column_name_produzentenartikelnummer = "Fabrikanten Artikelnummer"
        lang_startform_sammelkorb_column_name_mengeneinheit = "Hoeveelheidseenheid"
        ' The start window's article grid captions follow. Several repeat texts from other
        ' windows, such as the description and manufacturer number captions, without sharing
        ' variables.
        lang_startform_kundenArtikeldatenbank_column_name_artikelbild = "Afbeelding"
        lang_startform_kundenArtikeldatenbank_column_name_bezeichnung = "Omschrijving"
        lang_startform_kundenArtikeldatenbank_column_name_belsaroArtikelnummer = "BELSARO Artikelnummer"
        lang_startform_kundenArtikeldatenbank_column_name_vpe = "VE"
        lang_startform_kundenArtikeldatenbank_column_name_mengeneinheit = "Hoeveelheidseenheid"
        lang_startform_kundenArtikeldatenbank_column_name_ean = "EAN"
        lang_startform_kundenArtikeldatenbank_column_name_produzentenartikelnummer = "Fabrikanten Artikelnummer"
        lang_startform_kundenArtikeldatenbank_column_name_lagerort = "Voorraadstrategie"
        ' "MIN" and "MAX" are stored in capitals exactly as written.
        lang_startform_kundenArtikeldatenbank_column_name_min = "MIN"
        lang_startform_kundenArtikeldatenbank_column_name_max = "MAX"
        lang_startform_kundenArtikeldatenbank_column_name_richtmenge = "Streef hoeveelheid"
        ' This is the first of the two "KZ" column texts for this grid. The second one is assigned
        ' further down.
        lang_startform_kundenArtikeldatenbank_column_name_artikelkennzeichen = "KZ"

        'Drucken
        lang_Drucken_Menge = "Aantal"
        ' The printing texts are separate from the window captions, even where the words match.
        ' "Artikelnummer" is one such case.
        lang_Drucken_Artikelnummer = "Artikelnummer"
        lang_Drucken_Bezeichnung = "Omschrijving"
        lang_Drucken_Preis = "Prijs"
        lang_Drucken_Preiseinheit = "Prijseenheid"
        ' This title has no trailing space, unlike the start window title, which ends with
        ' "Version ". Appending a value here would join it directly to "easyScan".
        lang_Drucken_titel = "lorvinix easyScan"
        ' This text and the one below are meant to be joined with numbers between them. "Bladzijde
        ' " & 3 & " van " & 7 gives "Bladzijde 3 van 7". Without the spaces the result would be
        ' "Bladzijde3van7".
        lang_Drucken_seite = "Bladzijde "
        ' The spaces on both sides are needed. One separates the first number from "van", the
        ' other separates "van" from the second number.
        lang_Drucken_von = " van "
        ' "Barcode" matches the capitalised word inside the range print caption, but it is a
        ' separate value.
        lang_Drucken_Barcode = "Barcode"
        ' These four texts carry "Dateiname" in their names. Only the last one, "Etiketten", has
        ' the same value as the labels sub-menu caption.
        lang_Drucken_Dateiname_Artikelliste = "Lijst"
        lang_Drucken_Dateiname_Barcodeliste = "Barcodeoverzicht"
        lang_Drucken_Dateiname_Katalog = "Catalogus"
        lang_Drucken_Dateiname_Etiketten = "Etiketten"

        'Dialoge
        lang_Dialoge_SpeichernUnter = "Data opslaan onder"

        'artikelHinzufuegenForm
        lang_artikelHinzufuegenForm_label_name_artikelnummer = "Artikelnummer"
        ' The add-article labels repeat texts used elsewhere, such as the manufacturer number and
        ' packaging unit captions, in their own variables.
        lang_artikelHinzufuegenForm_label_name_artikelAuswahlbox = "Artikelselectie"
        lang_artikelHinzufuegenForm_label_name_belsaroArtikelnummer = "BELSARO Artikelnummer"
        lang_artikelHinzufuegenForm_label_name_produzentenArtikelnummer = "Fabrikanten Artikelnummer"
        lang_artikelHinzufuegenForm_label_name_verpackungseinheit = "Verpakkingseenheid"
        lang_artikelHinzufuegenForm_label_name_bestellmenge = "Bestelhoeveelheid"
        lang_artikelHinzufuegenForm_button_name_suchen = "Zoeken"
        ' "Toevoegen" with a capital is also the add button of the access-management window, while
        ' the pseudo-article window uses lowercase "toevoegen".
        lang_artikelHinzufuegenForm_button_name_hinzufuegen = "Toevoegen"

        'ArtikelImportConfigForm
        lang_ArtikelImportConfig_FormUeberschrift = "Artikel importeren"
        lang_ArtikelImportConfig_Label_Gespeicherte_Einstellungen = "Opgeslagen instellingen"
        ' The import configuration labels end in a colon with no trailing space, like the quantity
        ' window labels.
        lang_ArtikelImportConfig_Label_Datei_Zeichencodierung = "Data tekencodering:"
        lang_ArtikelImportConfig_Label_Trennzeichen = "Scheidingsteken:"
        ' This radio-button caption repeats the start window group box text for the article
        ' collection.
        lang_ArtikelImportConfig_Radiobutton_Artikeldatenbank = "Artikelnummer Verzameling"
        lang_ArtikelImportConfig_Radiobutton_Sammelkorb = "Artikeloverzicht"
        lang_ArtikelImportConfig_Label_Datenbankfelder = "artikeloverzichtvelden"
        lang_ArtikelImportConfig_Label_Dateifelder = "Data veld"
        lang_ArtikelImportConfig_Label_Zusammenfuehrungen = "Samenvoegingen"
        lang_ArtikelImportConfig_Button_Zusammenfuehren = "Samenvoegen"
        lang_ArtikelImportConfig_Button_DatenimportSpeichern = "Data Import opslaan"
        lang_ArtikelImportConfig_Button_DatenimportStarten = "Data import starten"
        ' The button caption and the text variable just below hold the same value.
        lang_ArtikelImportConfig_Button_DateiWaehlen = "Data kiezen"

        ' This holds the same text as the button caption above it but is a separate variable.
        ' Changing one does not change the other.
        lang_ArtikelImportConfig_Texte_DateiWaehlen = "Data kiezen"
        ' The exclamation mark closes this warning and is part of the stored text.
        lang_ArtikelImportConfig_Texte_nichtAlleArtikel = "Niet alle artikelen kunnen geimporteerd worden!"
        lang_ArtikelImportConfig_Texte_GebenSieEinenNamenEin = "Zonder naam is niet mogelijk, geef aub een naam in!"
        lang_ArtikelImportConfig_Texte_Einstellungsname = "Instellingsnaam"
        ' The question mark is part of the text, so the stored value reads as a question.
        lang_ArtikelImportConfig_Texte_EinstellungWirklichLoeschen = "Instelling werkelijk verwijderen?"
        lang_ArtikelImportConfig_Texte_Datenbankfeld = "Veld"
        lang_ArtikelImportConfig_Texte_Dateifeld = "data veld"
        ' "Order" is also the label text of the order-history window, assigned there separately.
        lang_ArtikelImportConfig_Texte_Auftragsart = "Order"

        'datenUebertragenForm
        lang_startform_button_name_Import = "Data importeren"
        ' The parentheses and the hyphen inside them are plain characters of the caption.
        lang_startform_button_name_Import_KlaesZubehoer = "klaes lijst toebehoren Z10 (Hoffmann-dataservice)"
        ' This text differs from the caption above in its opening words. The two are independent
        ' values.
        lang_startform_OpenDialog_name_Import_KlaesZubehoer = "klaes lijst toebeboren kiezen"

        'programmeinstellungenForm
        lang_programmeinstellungenForm_groupBox_name_weitereEinstellungen = "Overige instellingen"
        ' This heading and the line above reuse the settings window prefix. Their names must stay
        ' distinct from the earlier entries for that window, because a second assignment to the
        ' same variable would simply overwrite the first.
        lang_programmeinstellungenForm_checkbox_Pseudo_zulassen = "Pseudo artikel toevoegen"

        'bausaetze
        lang_bausaetze_msgbox_es_gibt_neue_Bausaetze = "De Beslagconfiguratie is niet meer actueel. Graag op de button Beslagconfiguratie klikken!"
        ' This assignment uses the start window prefix although it sits under the bausaetze
        ' heading. As the heading comments have no effect, the variable name alone determines
        ' which variable is written.
        lang_startform_Artikelimport_in_Kundenartikeldatenbank = "Artikelimport configurator"

        ' The abbreviation is stored in capitals followed by one space and a lowercase word.
        lang_startform_csv_Datei = "CSV data"

        ' This is another start window text, assigned after the import and kit entries.
        lang_startform_Artikelimport_Voreingestellte_Importe = "Vooraf ingestelde import"

        ' These column texts are separate from the earlier column texts for the same grid. Two
        ' columns can therefore carry the same caption, as with the two "KZ" entries, without
        ' sharing a variable.
        lang_startform_kundenArtikeldatenbank_column_name_LiefArtNr = "Leverancier Artikelnummer"
        ' "Omschrijving" is assigned to a second description column variable for the same grid.
        ' The earlier one is not overwritten, because the names differ.
        lang_startform_kundenArtikeldatenbank_column_name_Beschreibung = "Omschrijving"
        lang_startform_kundenArtikeldatenbank_column_name_EigenArtNr = "Eigen artikelnummer"
        ' This is the second "KZ" column text for this grid. It matches the earlier one in value
        ' but is a different variable.
        lang_startform_kundenArtikeldatenbank_column_name_Kennzeichen = "KZ"

        ' The lowercase "ok" matches the quantity window's button text. This variable is written
        ' separately.
        lang_bausatzfinder_msgbox_inhalt_erfolgsmeldung_Artikeluebernahme = "ok"

        ' This lowercase text is the only caption under its prefix in this method.
        lang_artikelbildanzeigen_drucken = "afdrukken"

        ' This is the last assignment in the method. Its text equals that of the manufacturer
        ' number captions assigned earlier for several windows.
        lang_Drucken_ProduzentenArtikelnummer = "Fabrikanten Artikelnummer"
    End Sub

End Module
