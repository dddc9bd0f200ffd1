Partial Module languageModule
    ''' <summary>
    ''' Assigns the Greek text to every shared lang_ field. It only writes these fields, so any
    ''' field not assigned here keeps whatever value it held before this method ran. Where the same
    ''' field is assigned twice, the later assignment is the one that stays.
    ''' </summary>
    Private Sub greek()
        ' Each trailing comment holds the German wording for the same field. Only the string
        ' literal reaches the interface, so editing a comment changes nothing on screen.
        lang_messages_KeinBenutzerGewaehlt = "Δεν έχει επιλεχτεί χρήστης!" '"Kein Benutzer gewählt!"
        lang_messages_ArtikelHinzugefuegt = "Προσθήκη προϊόντος!" '"Artikel hinzugefügt!"
        lang_messages_ArtikelDatenbankKopieren = "Αντιγραφή προϊόντος στην βάση δεδομένων" '"Artikel in Artikeldatenbank kopieren"
        lang_messages_AlleArtikelInDBKopieren = "Όλα τα προϊόντα από την συλλογή αντιγράφονται στην βάση δεδομένων. Αυτή η διαδικασία μπορεί να διαρκέσει κάποιο χρόνο, ανάλογα με τον αριθμο προϊόντων." '"Alle Artikel aus Sortiment werden in die Artikeldatenbank kopiert. Dieser Vorgang kann je nach Anzahl der Artikel einige Zeit in Anspruch nehmen."
        lang_messages_BitteZugangsdatenPruefen = "Ελέγξτε δεδομένα χρήστη!" '"Zugangsdaten prüfen!"
        lang_messages_BitteLogoWaehlen = "Επιλέξτε λογότυπο" '"Bitte Logo wählen"
        lang_messages_BitteDenStammordnerWaehlen = "Επιλέξτε φάκελο δεδομένων" '"Bitte Datenordner wählen"
        lang_messages_ErstEinenNamenEingeben = "Καταχωρίστε πρώτα ένα όνομα!" '"Erst einen Namen eingeben!"
        lang_messages_BestellvorschlagKonnteNichtGeladenWerden = "Προσφορά / Παραγγελία δεν μπορούσε να φορτωθεί!" '"Bestellvorschlag konnte nicht geladen werden!"
        lang_messages_EineGueltigeMengeEingeben = "Καταχωρίστε μια έγκυρη ποσότητα!" '"Eine gültige Menge eingeben!"
        lang_messages_BitteEingabePruefenAlleFelderMuessenGefuelltSein = "Ελέγξτε την καταχώριση! Ολα τα πεδία πρέπει να συμπληρωθούν." '"Bitte Eingabe prüfen! Alle Felder müssen gefüllt sein."
        lang_messages_ScannerdatenGehenVerloren = "Δεδομένα του σκάνερ θα χαθούν!" '"Scannerdaten gehen verloren! "
        lang_messages_BitteRichtigeMengeEingeben = "Καταχωρίστε παρακαλω σωστή ποσότητα!" '"Bitte richtige Menge eingeben!"
        lang_messages_WennSieAbbrechenWirdKeinArtikelUebernommen = "Οταν ακυρώσετε δεν θα αποθηκευτεί κανένα προϊόν!" '"Wenn sie Abbrechen wird kein Artikel übernommen!"
        lang_messages_Abbruch = "Ακύρωση" '"Abbruch"
        lang_messages_ArtikelMehrfachAuswahl = "Σαρώθηκε ενα αριθμό προϊόντος με το οποίο βρέθηκαν πολλαπλά προϊόντα. Επιλέξτε το ζητούμενο προϊόν." '"Es wurde eine Artikelnummer gesannt für welche mehrere Artikel gefunden wurden. Bitte wählen sie den richtigen Artikel aus."
        lang_messages_ArtikelnummerNichtGefunden = "Δεν βρέθηκε αριθμός προϊόντος" '"Artikelnummer nicht gefunden"
        lang_messages_ArtikelnummerInbekanntMoechtenSieDenArtikelDennochHinzufuegen = "Άγνωστος αριθμος προϊόντος! Θέλετε να το προσθέσετε παρόλο αυτό;" '"Artikelnummer unbekannt! Möchten sie den Artikel dennoch hinzufügen?"
        lang_messages_AuftragErfolgreichAlsOfflineWarenkorbGespeichert = "Παραγγελία αποθηκεύτικε με επιτυχία στο Offline-Καλάθι!" '"Auftrag erfolgreich als Offline Warenkorb gespeichert!"
        lang_messages_BestellvorschlagKonnteNichtGeloeschtWerden = "Προσφορά/Παραγγελία δεν μπορούσε να διαγραφτεί!" '"Bestellvorschlag konnte nicht gelöscht werden!"
        ' The trailing space is part of the value. Any text appended directly after this message
        ' depends on it to stay separated.
        lang_messages_FolgendeArtikelKonntenNicht = "Τα εξής προϊόντα δεν στάλθηκαν: " 'Folgende Artikel konnten nicht 
        lang_messages_SammelkorbPruefen = "Παρακαλώ, ελέγξτε το καλάθι αγορών! Eingabefehler" '"Bitte, prüfen Sie den Sammelkorb! Eingabefehler"
        lang_messages_KommissionEingeben = "Δώστε όνομα παραγγελίας!" '"Eine Kommission eingeben!"
        lang_messages_KeineArtikelVorhanden = "Δεν υπάρχουν προϊόντα!" '"Keine Artikel vorhanden!"
        lang_messages_LieferadressePruefen = "Ελέξτε την διεύθυνση αποστολής!" '"Lieferadresse Prüfen!"
        lang_messages_AuftragErfolgreichUebermittelt = "Παραγγελία στάλθηκε με επιτυχεία!" '"Auftrag erfolgreich übermittelt!"
        ' Ends in a colon and a space, so a figure appended directly after it stays set off.
        ' Trimming the value runs the two together.
        lang_messages_Gesamtwert = "Συνολική αξία: " '"Gesamtwert: "
        lang_messages_GesamtAuftragswert = "Συνολική αξία παραγγελίας" '"Gesamtauftragswert"
        lang_messages_ErsteLieferadresseGewaehlt = "Η πρώτη διεύθυνση αποστολής αποθηκεύτηκε ως κύρια διεύθυνση"
        lang_messages_SieHabenEinenZuschnittartikelGewaehlt = "Επιλέξατε ενα προϊόν που μπορεί να σταλθεί! " '"Sie haben einen Zuschnittartikel gewählt! "
        lang_messages_MochtenSieDenArtikelZuschneidenLassen = "Θέλετε να επεξεργαστεί/κοπέι το προϊόν?" ' "Möchten Sie den Artikel zuschneiden lassen?"
        lang_messages_keineArtikelHinzufuegenDatenWerdenVerarbeitet = "Δεν μπορούν να προστεθούν προϊόντα! Επεξεργάζονται δεδομένα." '"Es können keine artikel hinzugefügt werden! Daten werden verarbeitet."

        'artikelMehrfachauswahlForm
        lang_artikelMehrfachauswahlForm_label_name_artikelbezeichnung = "Περιγραφή προϊόντος" '"Artikelbezeichnung"
        lang_artikelMehrfachauswahlForm_label_name_belsaroArtikelnummer = "Κωδικός προϊόντος BELSARO" '"Belsaro Artikelnummer"
        lang_artikelMehrfachauswahlForm_label_name_produzentenArtikelnummer = "Κωδικός προϊόντος κατασκευαστή" '"Produzentenartikelnummer"
        lang_artikelMehrfachauswahlForm_label_name_ean = "EAN"

        ' bht300artikelanzeigeform
        lang_BHT300ArtikelAnzeigeForm_button_name_speichern = "Αποθήκευση της λίστας προϊόντος ως παραγγελία" ' "Liste als Bestellvorschlag Speichern"
        lang_BHT300ArtikelAnzeigeForm_button_name_hinzufuegen = "Προσθήκη της λίστας προϊόντων στο καλάθι αγορών" ' Liste in den Sammelkorb übernehmen 
        lang_BHT300ArtikelAnzeigeForm_datagrid_column_name_Bezeichnung = "Περιγραφή" ' "Bezeichnung"
        lang_BHT300ArtikelAnzeigeForm_datagrid_column_name_Artikelnummer = "Κωδικός προϊόντος" ' Artikelnummer
        lang_BHT300ArtikelAnzeigeForm_datagrid_column_name_VPE = "Συκευασία" ' VPE
        lang_BHT300ArtikelAnzeigeForm_datagrid_column_name_Mengeneinheit = "Μονάδα μέτρησεις" ' Mengeneinheit
        lang_BHT300ArtikelAnzeigeForm_datagrid_column_name_Bestellmenge = "Ποσότητα παραγγελίας" ' Bestellmenge

        ' mengeneingabeform
        lang_MengeneingabeForm_label_name_Verpackungseinheit = "Συσκευασία:" ' Verpackungseinheit 
        lang_MengeneingabeForm_label_name_Bestellmenge = "Ποσότητα:" ' Bestellmenge
        lang_MengeneingabeForm_label_button_ok = "OK" 'OK
        lang_MengeneingabeForm_label_button_abbrechen = "Ακύρωση" '  Abbrechen

        'PseudoartikelEingabeForm
        lang_PseudoartikelEingabeForm_label_name_ArtikelHinzufuegen = "Προσθήκη του προϊόν" ' "Artikel Hinzufügen"
        lang_PseudoartikelEingabeForm_label_name_Artikelnummer = "Κωδικός προϊόντος" ' Artikelnummer
        lang_PseudoartikelEingabeForm_label_name_Artikelbeschreibung = "Περιγραφή προϊόντος" ' Artikelbeschreibung
        lang_PseudoartikelEingabeForm_label_name_Menge = "Ποσότητα" ' "Menge"
        lang_PseudoartikelEingabeForm_button_name_hinzufuegen = "Προσθήκη" ' Hinzufügen
        lang_PseudoartikelEingabeForm_button_name_abbrechen = "Ακύρωση" ' Abbrechen

        ' ScannerArtikeldatenWerdenVerarbeitetForm
        lang_ScannerArtikeldatenWerdenVerarbeitetForm_label_name_ScannerdatenWerdenVerarbeitet = "Δεδομένα του σκάνερ επεξεργάζονται. Παρακαλώ περιμένετε!" ' Scannerdaten werden verarbeitet. Bitte warten ...
        lang_ScannerArtikeldatenWerdenVerarbeitetForm_button_name_Abbrechen = "Ακύρωση" ' Abbrechen


        ' bausatzfinderForm
        lang_bausatzfinderForm_label_name_lorvinixBausatzfinder = "Αρχεία δεδομένων lorvinix" ' lorvinix Bausatzfinder
        lang_bausatzfinderForm_label_name_bausatzdateien = "Βάση δεδομένων" ' Bausatzdateien
        lang_bausatzfinderForm_label_name_artikelgruppen = "Ομάδα προϊόντος" ' Artikelgruppen
        lang_bausatzfinderForm_label_name_artikel = "Προϊόν" ' Artikel 
        lang_bausatzfinderForm_label_name_metadaten = "Πληροφορίες" ' Metadaten
        lang_bausatzfinderForm_button_name_bausaetzeAktualisieren = "Συγχρονισμός αρχεία δεδομένων" ' Bausätze aktualisieren
        lang_bausatzfinderForm_button_name_alleAusgewaehltenArtikelInDenSammelkorbUebernehmen = "Προσθήκη των επιλεγμένων προϊόντων στο καλαθι αγορών" ' Alle ausgewählten Artikel in den Sammelkorb übernehmen
        lang_bausatzfinderForm_datagrid_column_name_verfuegbareBausatzdateien = "Διαθέσιμα αρχεία δεδομένων" ' Verfügbare Bausatzdateien
        lang_bausatzfinderForm_datagrid_column_name_artikelnummer = "Κωδικός προϊόντος" ' Artikelnummer
        lang_bausatzfinderForm_datagrid_column_name_bezeichung = "Περιγραφή" ' Bezeichnung
        lang_bausatzfinderForm_datagrid_column_name_menge = "Ποσότητα" ' Menge
        lang_bausatzfinderForm_datagrid_column_name_produzentenartikelnummer = "Κωδικός προϊόντος κατασκευαστή" ' Produzentenartikelnummer
        lang_bausatzfinderForm_datagrid_column_name_bezeichungMetaDaten = "Περιγραφή" ' Bezeichnung
        lang_bausatzfinderForm_datagrid_column_name_wertMetaDaten = "Αξία" ' Wert

        ' uebermittelteAuftraegeAnzeigenForm

        'Label
        lang_UebermittelteAuftraegeAnzeigenForm_label_name_auftraege = "Παραγγελίες" ' "Aufträge"
        lang_UebermittelteAuftraegeAnzeigenForm_label_name_position = "Είδη" ' Positionen 
        lang_UebermittelteAuftraegeAnzeigenForm_button_name_auftragInSammelkorbLaden = "Άνοιγμα προσφοράς/παραγγελίας στο καλάθι αγορών" '"Auftrag in Sammelkorb laden"
        lang_UebermittelteAuftraegeAnzeigenForm_button_name_auftragAusListeLoeschen = "Διαγραφή προσφοράς/παραγγελίας" '"Auftrag aus Liste löschen"

        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_kommission = "Παραγγελία" ' Kommission 
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_datum = "Ημερομηνία" ' Datum
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_information = "Πληροφορίες" ' Information
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_positionen = "Είδη" ' Positionen 
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_bezeichnung = "Περιγραφή" ' Bezeichnung
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_artikelnummer = "Κωδικός προϊόντος" ' Artikelnummer
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_menge = "Ποσότητα" ' Menge
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_GelieferteMenge = "Gelieferte Menge"

        ' bestellvorschlagForm
        lang_bestellvorschlagForm_button_name_onlineScanBestellvorschlaegeLaden = "Άνοιγμα των Online σκαναρισμένων προσφορών/παραγγελιών" ' Online Scan Bestellvorschläge laden
        lang_bestellvorschlagForm_button_name_bestellvorschlaegeLoeschen = "Διαγραφή προσφορών/παραγγελιών" ' Bestellvorschläge löschen 
        lang_bestellvorschlagForm_button_name_ladenUndLoeschen = "Φόρτωση και διαγραφή" ' Laden und löschen 
        lang_bestellvorschlagForm_button_name_nurLaden = "Μόνο φόρτωση" ' Nur laden
        lang_bestellvorschlagForm_datagrid_column_name_name = "Όνομα" ' Name
        lang_bestellvorschlagForm_datagrid_column_name_erstellungsdatum = "Ημερομηνία δημιουργίας" ' Erstellungsdatum 
        lang_bestellvorschlagForm_datagrid_column_name_anzahlDerPositionen = "Αριθμος προϊόντων" ' Anzahl der Positionen 
        lang_bestellvorschlagForm_datagrid_column_name_Dateipfad = "Διαδρομή αρχείου" ' Dateipfad

        ' BestellvorschlagSpeichernForm
        lang_BestellvorschlagSpeichernForm_label_name_NameBestellvorschlag = "Όνομα για προσφορά/παραγγελία" ' Name für den Bestellvorschlag
        lang_BestellvorschlagSpeichernForm_button_name_abbrechen = "Ακύρωση" ' Abbrechen 
        lang_BestellvorschlagSpeichernForm_button_name_weiter = "Συνέχεια" ' Weiter 

        ' bht300einstellungenform
        lang_bht300einstellungenForm_label_name_name = "Ρυθμίσεις BHT300" 'BHT300 Einstellungen
        lang_bht300einstellungenForm_label_name_comportWaehlen = "Επιλόγη πύλης (Comport)" ' Comport wählen
        lang_bht300einstellungenForm_label_name_weitereEinstellungen = "Επιπλέον ρυθμίσεις" ' Weitere Einstellungen
        lang_bht300einstellungenForm_label_name_scannersystemAnAus = "Σύστημα σκάνερ ανοικτό/κλειστό" ' Scannersystem an/aus
        lang_bht300einstellungenForm_label_name_scanmengeMitVerpackungseinheitMultiplizieren = "Πολλαπλασιασμός ποσότητας από σκανάρισμα με συσκευασία" ' Scanmenge mit Verpackungseinheit multiplizieren
        lang_bht300einstellungenForm_button_name_speichern = "Αποθήκευση" ' Speichern

        ' programmeinstellungenForm
        lang_programmeinstellungenForm_groupBox_name_pfadEinstellungen = "Ρυθμίσεις διαδρομής" ' Pfad Einstellungen
        lang_programmeinstellungenForm_groupBox_name_logoEinstellungen = "Ρυθμίσης λογότυπου" ' Logo Einstellungen
        lang_programmeinstellungenForm_groupBox_name_proxy = "Proxy" ' Proxy
        lang_programmeinstellungenForm_groupBox_name_proxyEinstellungen = "Ρυθμίσεις" ' Proxy Einstellungen
        lang_programmeinstellungenForm_groupBox_name_benutzerdaten = "Στοιχεία χρηστή" ' Benutzerdaten
        lang_programmeinstellungenForm_label_name_hauptpfad = "Κύρια διαδρομή" ' Hauptpfad
        lang_programmeinstellungenForm_label_name_logoAnAus = "Λογότυπο ανοικτό/κλειστό" ' Logo an/aus
        lang_programmeinstellungenForm_label_name_proxyAnAus = "Proxy ανοικτό/κλειστό" ' Proxy an/aus
        lang_programmeinstellungenForm_label_name_proxyAdresse = "Διεύθυνση Proxy" '  Proxy-Adresse
        lang_programmeinstellungenForm_label_name_port = "Πύλη/Δίαυλος" ' Port
        lang_programmeinstellungenForm_label_name_benutzerAnAus = "Χηρηστής ανοικτός/κλειστός" ' Benutzer an/aus
        lang_programmeinstellungenForm_label_name_benutzername = "Όνομα χρήστη" ' Benutzername
        lang_programmeinstellungenForm_label_name_passwort = "Κωδικός" 'Passwort
        lang_programmeinstellungenForm_label_name_domaen = "Domän" ' Domäne
        lang_programmeinstellungenForm_button_name_logoWaehlen = "Επιλόγη λογότυπου" ' Logo wählen
        lang_programmeinstellungenForm_button_name_speichern = "Αποθήκευση" ' Speichern

        '  LieferanschriftWaehlenForm
        lang_LieferanschriftWaehlenForm_label_name_Waehlen = "Επιλογή" 'Wählen
        lang_LieferanschriftWaehlenForm_label_name_WaehlenUndAlsStandardSpeichern = "Επιλογή και αποθήκευση διεύθυνσης αποστολής" ' Wählen und als Standard speichern 

        ' belsaroZugangsverwaltungForm

        lang_belsaroZugangsverwaltungForm_label_name_belsaroZugangsverwaltung = "Διαχείρηση εισόδων BELSARO" 'Belsaro Zugangsverwaltung
        lang_belsaroZugangsverwaltungForm_label_name_name = "Όνομα:" ' Name
        lang_belsaroZugangsverwaltungForm_label_name_benutzername = "Όνομα χρήστη:" ' Benutzername
        lang_belsaroZugangsverwaltungForm_label_name_vbhkundennummer = "Κώδικός πελάτη BELSARO:" ' Belsaro Kundennummer 
        lang_belsaroZugangsverwaltungForm_label_name_passwort = "Κωδικός:" 'Passwort
        lang_belsaroZugangsverwaltungForm_groupbox_name_zugangHinzufuegen = "Προσθήκη εισόδου" ' Zugang hinzufügen
        lang_belsaroZugangsverwaltungForm_button_name_markiertenZugangloeschen = "Διαγραφή επιλεγμένης εισόδου" ' Markierten Zugang löschen 
        lang_belsaroZugangsverwaltungForm_button_name_hinzufuegen = "Προσθήκη" ' hinzufügen 
        lang_belsaroZugangsverwaltungForm_datagrid_column_name_name = "Όνομα" ' Name
        lang_belsaroZugangsverwaltungForm_datagrid_column_name_kundennummer = "Κωδικός πελάτη" ' Kundennummer 
        lang_belsaroZugangsverwaltungForm_datagrid_column_name_benutzername = "Όνομα χρήστη" ' Benutzername

        '  WaitForm
        lang_WaitForm_label_name_KstWerdenGeladen = "Αποθήκη / Διεύθυνση αποστολής ανανεώνετε, παρακαλώ περιμένετε" ' Kst/Lieferadressen werden aktualisiert. Bitte haben Sie einen kleinen Augenblick Geduld ... 

        ' ZugangWaehlenForm
        lang_WaitForm_label_name_Abbrechen = "Ακύρωση" ' Abbrechen
        lang_ZugangWaehlenForm_label_name_Ueberschrift = ""
        lang_ZugangWaehlenForm_label_name_Name = "Επιλέξτε είσοδος" ' Wählen Eintrag
        lang_ZugangWaehlenForm_label_name_Weiter = "Συνέχεια" ' Weiter
        lang_ZugangWaehlenForm_Column_name_Name = "Όνομα" ' Name 
        lang_ZugangWaehlenForm_Column_name_Kundennummer = "Κωδικός πελάτη" ' Kundennummer

        ' SortimenteAnzeigen Form 
        lang_SortimenteAnzeigenForm_label_name_Name = "Επισκόπηση γκάμας προϊόντων" ' Sortimentsübersicht
        lang_SortimenteAnzeigenForm_label_name_SortimenteAktualisieren = "Ανανέωση γκάμας προϊόντων" ' Sortimente aktualisieren
        lang_SortimenteAnzeigenForm_label_name_SortimentDruckenBarcode = "Εκτύπωση επιλεγμένων προϊόντων ως λίστα Barcode" ' Sortiment als Barcodeliste Drucken
        lang_SortimenteAnzeigenForm_label_name_AlleArtikelInArtikelDBLaden = "Αντιγραφή όλων των προϊόντων στην βάση δεδομένων προϊόντων" ' Alle Artikel in Artikeldatenbank laden
        lang_SortimenteAnzeigenForm_label_name_AlleArtikelInSammelkorbLaden = "Αντιγραφή όλων των προϊόντων στο καλάθι αγορών" ' Alle Artikel in Sammelkorb laden

        lang_SortimenteAnzeigenForm_label_Column_Name = "Όμομα" ' Name
        lang_SortimenteAnzeigenForm_label_Column_Sortimentsnummer = "Αριθμός συλλογής " ' Sortimentsnummer 
        lang_SortimenteAnzeigenForm_label_Column_Artikelbezeichnung = "Περιγραφή προϊόντος" ' Artikelbezeichnung
        lang_SortimenteAnzeigenForm_label_Column_BELSAROArtikelnummer = "Κωδικός προϊόντος BELSARO" ' BELSARO Artikelnummer
        lang_SortimenteAnzeigenForm_label_Column_Verpackungseinheit = "Συσκευασία"  '  Verpackungseinheit
        lang_SortimenteAnzeigenForm_label_Column_Mengeneinheit = "Μοναδα μέτρησης" '  Mengeneinheit
        lang_SortimenteAnzeigenForm_label_Column_ProduzentenArtikelnummer = "Κωδικός προϊόντος κατασκευαστή" ' Produzentenartikelnummer 
        lang_SortimenteAnzeigenForm_label_Column_KZ = "KZ" '  KZ

        ' WaitSortimentLadenForm
        lang_WaitSortimentLadenForm_label_name_Aktualisieren = "Ανανέωση προϊόντων/γκάμα προϊόντνων" '  Sortimente/Artikel aktualisieren
        lang_WaitSortimentLadenForm_label_name_Abbrechen = "Ακύρωση" '    Abbrechen

        ' startform
        lang_startform_grpBox_name_auftrag = "Παραγγελία" '            'Auftrag
        lang_startform_grpBox_name_kundenArtikeldatenbank = "Βάση δεδομέων πελάτη" '  'Kundenartikeldatenbank
        lang_startform_grpBox_name_kopfdaten = "Στοιχεία" '           'Kopfdaten
        lang_startform_grpBox_name_lieferanschrift = "Διεύθυνση αποστολής" '     'Lieferanschrift
        lang_startform_grpBox_name_sammelkorb = "Καλάθι αγορών"   '        'Sammelkorb

        lang_startform_titel = "lorvinix easyScan έκδοση"  '  'lorvinix easyScan Version

        lang_startform_label_name_kommission = "Παραγγελία"              'Kommission
        lang_startform_label_name_wunschliefertermin = "Ζητούμενη ημερομηνία παράδοσης"  'Wunschliefertermin
        lang_startform_label_name_interneAuftragsbemerkung = "Εσωτερικη παρατήρηση παραγγελίας"   '  interne Auftragsbemerkung
        lang_startform_label_name_teillieferungErlaubt = "Μερική αποστολή επιτρεπτή"   '  Teillieferung erlaubt 
        lang_startform_label_name_name = "Όνομα:" ' Name:
        lang_startform_label_name_name2 = "Όνομα2:" ' Name2:
        lang_startform_label_name_strasseNr = "Διεύθυνση/Αριθμος:" ' Strasse, Nr:
        lang_startform_label_name_plzOrt = "ΤΚ / Περιοχή:" '  PLZ, Ort:
        lang_startform_label_name_land = "Χώρα:"  ' Land::
        lang_startform_label_name_nameTelefonnummer = "Όνομα / Αρ. τηλεφώνου:" '  Name, Telefonummer:
        lang_startform_label_name_belsaroTour = "Διαδρομή BELSARO" ' BelsaroTour
        lang_startform_label_name_paketdienst = "Μεταφορική" ' Paketdienst
        lang_startform_label_name_lieferanschriftwaehlen = "Επιλογή διεύθυνσης αποστολής" '  Lieferanschrift wählen

        lang_startform_button_name_artikelHinzufuegen = "Προσθήκη προϊόντος" ' Artikel Hinzufügen
        lang_startform_button_name_gespeicherteArtikeldatenUndListen = "Αποθηκευμένα δεδομένα και λίστες προϊόντων" ' Gespeicherte Artikeldaten und Listen 
        lang_startform_button_name_belsaroSortimenteAnzeigen = "Εμφάνηση προϊόντων / γκάμα προϊόντων" ' Belsaro Sortimente anzeigen
        lang_startform_button_name_bausatzfinder = "Αρχεία δεδομένων" '  Bausatzfinder
        lang_startform_button_name_bestellvorschlaegeAnzeigenUndLaden = "Προβολή προτάσεων παραγγελίας" ' Bestellvorschläge anzeigen und laden 
        lang_startform_button_name_uebermittelteAuftraegeAnzeigen = "Προβολή αποσταλμένων παραγγελιών" ' Übermittelte Aufträge anzeigen 
        lang_startform_button_name_einstellungen = "Ρυθμίσεις" ' Einstellungen
        lang_startform_button_name_kostenstellenLieferadressenAktualisieren = "Ανανέωση αποθήκης / Διεύθυνση αποστολής" ' Kostenstellen / Lieferadressen aktualisieren 
        lang_startform_button_name_bht300Einstellungen = "BHT 300 Ρυθμίσεις σκάνερ" '  BHT 300 Einstellungen
        lang_startform_button_name_belsaroZugangsdaten = "Στοιχεία πρόσβασης BELSARO" ' Belsaro Zugangsdaten  
        lang_startform_button_name_einstellungenUntermenue = "Ρυθμίσεις" ' Einstellungen
        lang_startform_button_name_programmupdate = "Αναβάθμιση προγράμματος" ' Programmupdate
        lang_startform_button_name_belsaroKundenportal = "Πύλη πελατών BELSARO" ' BELSARO Kundenportal 
        lang_startform_button_name_sammelkorbFunktionen = "Ιδιότητες / Λειτουργίες καλαθιού αγορών" ' Sammelkorb Funktionen 
        lang_startform_button_name_sammelkorbAlsAuftragZurBelsaroUebermitteln = "Αποστολή καλαθιού αγωρών ως παραγγελία στην BELSARO" '   Sammelkorb als Auftrag zur BELSARO übermitteln
        lang_startform_button_name_sammelkorbAlsAuftragZurBelsaroUebermittelnUndDrucken = "Εκτύπωση και αποστολή καλαθιού αγωρών ως παραγγελία στην BELSARO" '  Sammelkorb als Auftrag zur BELSARO übermitteln und drucken 
        lang_startform_button_name_preisLiefermengePruefen = "Ελέγξτε τιμή και ποσότητα" ' "Preis und Liefermenge prüfen "
        lang_startform_button_name_AufschlagrechnerFuerPreisspalte = "Μηχανισμός προσαύξηση για στήλη τιμής" ' Aufschlagrechner für Preisspalte
        lang_startform_button_name_SammelkorbAlsBestellvorschlagSpeichern = "Αποθύκευση καλαθιού αγορών ώς προσφορά / παραγγελία"  ' Sammelkorb als Bestellvorschlag speichern
        lang_startform_button_name_SammelkorbAlsBestellvorschlagSpeichern_standardAlsBestellvorschlagSpeichern = "Αποθήκευση ως κλασσική προσφορά / παραγγελία" '  Als Standard Bestellvorschlag speichern
        lang_startform_button_name_SammelkorbAlsBestellvorschlagSpeichern_onlineAlsBelsaro24BestellvoschlagSpeichern = "Αποθήκευση ως προσφορά/παραγγελία BELSARO24" ' Als Online Belsaro24 Bestellvorschlag speichern

        lang_startform_button_name_SammelkorbDrucken = "Εκτύπωση καλάθι αγορών"  '  Sammelkorb drucken
        lang_startform_button_name_SammelkorbDrucken_liste = "Λίστα"  ' Liste
        lang_startform_button_name_SammelkorbDrucken_barcodeliste = "Λίστα Barcode"  ' Barcodeliste
        lang_startform_button_name_SammelkorbDrucken_katalogseite = "Σελίδα καταλόγου" ' Katalogseite
        lang_startform_button_name_SammelkorbDrucken_etiketten = "Ετικέτες"  ' Etiketten
        lang_startform_button_name_SammelkorbDrucken_etiketten_vbhstandard = "Κλασσικό BELSARO 105 x 25" ' Belsaro Standard (105 x 25)  
        lang_startform_button_name_SammelkorbDrucken_etiketten_vbhstandardMitPreis = "Κλασσικό BELSARO 105 x 25 με τιμή" ' 'Belsaro Standard mit Preis (105 x 25)
        lang_startform_button_name_SammelkorbDrucken_etiketten_belsaroGross = "Ετικέτα BELSARO  105 x 35" '  Belsaro Groß (105 x 35)
        lang_startform_button_name_SammelkorbLoeschen = "Άδιασμα καλάθι αγορών" '   Sammelkorb leeren
        lang_startform_button_name_SammelkorbAlsauftragUebermittelnSchnellButton = "Παραγγελία προϊόντων του καλάθιού αγορών" ' Artikel aus Sammelkorb als Auftrag übermitteln (Schnell Button)

        lang_startform_sammelkorb_column_name_bestMenge = "Ποσότητα παραγγελίας" ' BestellMenge 
        lang_startform_sammelkorb_column_name_liefMenge = "Ποσότητα αποστολής" ' LiefMenge  
        lang_startform_sammelkorb_column_name_bezeichnung = "Περιγραφή" ' Bezeichnung 
        lang_startform_sammelkorb_column_name_preis = "Τιμή"  ' Preis 
        lang_startform_sammelkorb_column_name_preisdimension = "Εύρος τιμής" ' Preisdimension 
        lang_startform_sammelkorb_column_name_belsaroInformation = "Πληροφορίες BELSARO" ' Belsaro Information 
        lang_startform_sammelkorb_column_name_belsaroArtikelnummer = "Κωδικός προϊόντος BELSARO" ' Belsaro Artikelnummer 
        lang_startform_sammelkorb_column_name_produzentenartikelnummer = "Κωδικός προϊόντος κατασκευαστή" '  Produzentenartikelnummer
        lang_startform_sammelkorb_column_name_mengeneinheit = "Μονάδα μέτρησεις"  ' Mengeneinheit

        lang_startform_kundenArtikeldatenbank_column_name_artikelbild = "Εικόνα" '  Artikelbild
        lang_startform_kundenArtikeldatenbank_column_name_bezeichnung = "Περιγραφή" '  Bezeichnung
        lang_startform_kundenArtikeldatenbank_column_name_belsaroArtikelnummer = "Κωδικός προϊόντος BELSARO" '  Belsaro Artikelnummer 
        lang_startform_kundenArtikeldatenbank_column_name_vpe = "Συσκευασία"  '  VPE 
        lang_startform_kundenArtikeldatenbank_column_name_mengeneinheit = "Μονάδα μέτρησεις" '  Mengeneinheit
        lang_startform_kundenArtikeldatenbank_column_name_ean = "EAN"   '  EAN
        lang_startform_kundenArtikeldatenbank_column_name_produzentenartikelnummer = "Κωδικός προϊόντος κατασκευαστή" '  Produzentenartikelnummer
        lang_startform_kundenArtikeldatenbank_column_name_lagerort = "Χώρος αποθήκευσης" '  Lagerort
        lang_startform_kundenArtikeldatenbank_column_name_min = "ΕΛΑΧΙΣΤΟ" ' MIN 
        lang_startform_kundenArtikeldatenbank_column_name_max = "ΜΕΓΙΣΤΟ" ' MAX 
        lang_startform_kundenArtikeldatenbank_column_name_richtmenge = "Ενδεικτική ποσότητα" '  Richtmenge 
        lang_startform_kundenArtikeldatenbank_column_name_artikelkennzeichen = "KZ" '  Artikelkennzeichen

        ' Drucke_Menu

        lang_Drucken_Menge = "Ποσότητα" ' Menge
        lang_Drucken_Artikelnummer = "Κωδικός προϊόντος" '  Artikelnummer 
        lang_Drucken_Bezeichnung = "Περιγραφή" ' Bezeichnung
        lang_Drucken_Preis = "Τιμή" '  Preis
        lang_Drucken_Preiseinheit = "Μονάδα κόστους" ' Preiseinheit

        lang_Drucken_titel = "lorvinix easyScan"
        ' The trailing space here and the leading space in the next value are part of the strings.
        ' Any page text built by joining them with numbers relies on these spaces.
        lang_Drucken_seite = "Σελίδα "  ' Seite 
        lang_Drucken_von = " από "  ' von 
        lang_Drucken_Barcode = "Barcode"

        ' These four values are file names rather than captions, and they stay in English in this
        ' language as well. Translating them changes the names of the files produced, not a label.
        lang_Drucken_Dateiname_Artikelliste = "Itemlist" ' Dateiname "Artikelliste" 
        lang_Drucken_Dateiname_Barcodeliste = "Scanlist" ' Dateiname "Barcodeliste" 
        lang_Drucken_Dateiname_Katalog = "Catalogue" ' Dateiname "Katalog" 
        lang_Drucken_Dateiname_Etiketten = "Labels" ' Dateiname "Etiketten" 
        lang_Dialoge_SpeichernUnter = "Αποθήκευση ως" ' "Speichern unter" 
        ' The fields assigned from here through the CSV entry are assigned again further down in
        ' this method. The later assignments overwrite these, so a translation entered only here
        ' never reaches the interface.
        lang_startform_button_name_Import = "Dateien importieren" ' Import 
        lang_startform_button_name_Import_KlaesZubehoer = "Klaes Zubehörlisten Z10 (hoffmann-datenservice)" ' Klaes Zubehörlisten Z10 (hoffmann-datenservice)
        lang_startform_OpenDialog_name_Import_KlaesZubehoer = "Klaes Zubehördatei wählen" '   Klaes Zubehördatei wählen
        ' These values are still German and are shown exactly as written until they are replaced.
        lang_programmeinstellungenForm_groupBox_name_weitereEinstellungen = "Weitere Einstellungen"
        lang_programmeinstellungenForm_checkbox_Pseudo_zulassen = "Pseudoartikel hinzufügen"
        lang_startform_Artikelimport_in_Kundenartikeldatenbank = "Artikelimport in Kundenartikeldatenbank"
        lang_startform_csv_Datei = "CSV Datei"
        ' The field name contains the character Ü. Every reference to this field must spell it
        ' with the same character.
        lang_programmeinstellungenForm_label_name_EinstellungenAusInternetExplorerÜbernehmen = "Επιλογή/Χρήση των ρυθμίσεων του Internet Explorer" ' "Einstellungen aus Internet Explorer Übernehmen"

        'artikel hinzufügen form
        lang_artikelHinzufuegenForm_label_name_artikelnummer = "Κωδικός προϊόντος"  '  "Artikelnummer"  
        lang_artikelHinzufuegenForm_label_name_artikelAuswahlbox = "Κουτί επιλογής προϊόντος"  ' "Artikelauswahlbox"               
        lang_artikelHinzufuegenForm_label_name_belsaroArtikelnummer = "Κωδικός προϊόντος BELSARO "  ' "Belsaro Artikelnummer"            
        lang_artikelHinzufuegenForm_label_name_produzentenArtikelnummer = "Κωδικός προϊόντος κατασκευαστή"  ' "Produzentenartikelnummer"  
        lang_artikelHinzufuegenForm_label_name_verpackungseinheit = "Συσκευασία"  '  "Verpackungseinheit"             
        lang_artikelHinzufuegenForm_label_name_bestellmenge = "Ποσότητα"  '  "Bestellmenge"
        lang_artikelHinzufuegenForm_button_name_suchen = "Αναζήτηση"  '  "Suchen"
        lang_artikelHinzufuegenForm_button_name_hinzufuegen = "Προσθήκη"  '  "Hinzufügen"

        'ArtikelImportConfig
        lang_ArtikelImportConfig_FormUeberschrift = "Artikel importieren"
        lang_ArtikelImportConfig_Label_Gespeicherte_Einstellungen = "Gespeicherte Einstellungen"
        lang_ArtikelImportConfig_Label_Datei_Zeichencodierung = "Datei Zeichencodierung:"
        lang_ArtikelImportConfig_Label_Trennzeichen = "Trennzeichen:"
        lang_ArtikelImportConfig_Radiobutton_Artikeldatenbank = "Artikeldatenbank"
        lang_ArtikelImportConfig_Radiobutton_Sammelkorb = "Sammelkorb"
        lang_ArtikelImportConfig_Label_Datenbankfelder = "Datenbankfelder"
        lang_ArtikelImportConfig_Label_Dateifelder = "Dateifelde"
        lang_ArtikelImportConfig_Label_Zusammenfuehrungen = "Zusammenführungen"
        lang_ArtikelImportConfig_Button_Zusammenfuehren = "Zusammenführen"
        lang_ArtikelImportConfig_Button_DatenimportSpeichern = "Datenimport speichern"
        lang_ArtikelImportConfig_Button_DatenimportStarten = "Datenimport starten"
        lang_ArtikelImportConfig_Button_DateiWaehlen = "Datei wählen"
        lang_ArtikelImportConfig_Texte_DateiWaehlen = "Datei wählen"
        lang_ArtikelImportConfig_Texte_nichtAlleArtikel = "Es konnten nicht alle Artikel importiert werden!"
        lang_ArtikelImportConfig_Texte_GebenSieEinenNamenEin = "Geben Sie einen Namen ein. Sonderzeichen nicht erlaubt!"
        lang_ArtikelImportConfig_Texte_Einstellungsname = "Einstellungsname"
        lang_ArtikelImportConfig_Texte_EinstellungWirklichLoeschen = "Einstellung wirklich löschen?"
        lang_ArtikelImportConfig_Texte_Datenbankfeld = "Datenbankfeld"
        lang_ArtikelImportConfig_Texte_Dateifeld = "Dateifeld"
        lang_ArtikelImportConfig_Texte_Auftragsart = "Auftragsart"

        ' Repeats assignments made earlier in this method with identical values. Because this
        ' later assignment wins, a change has to be made here, or in both places, to take effect.
        lang_startform_button_name_Import = "Dateien importieren" ' Import 
        lang_startform_button_name_Import_KlaesZubehoer = "Klaes Zubehörlisten Z10 (hoffmann-datenservice)" ' Klaes Zubehörlisten Z10 (hoffmann-datenservice)
        lang_startform_OpenDialog_name_Import_KlaesZubehoer = "Klaes Zubehördatei wählen" '   Klaes Zubehördatei wählen
        lang_programmeinstellungenForm_groupBox_name_weitereEinstellungen = "Weitere Einstellungen"
        lang_programmeinstellungenForm_checkbox_Pseudo_zulassen = "Pseudoartikel hinzufügen"
        lang_bausaetze_msgbox_es_gibt_neue_Bausaetze = "Bausätze sind nicht mehr auf dem aktuellen Stand. Bitte den Button, Bausätze aktualisieren drücken!"


        ' Overwrites the value set earlier for this field with different text. After this method
        ' returns, the field holds this text and not the earlier one.
        lang_startform_Artikelimport_in_Kundenartikeldatenbank = "Artikelimport Konfigurator"
        ' Same value as the earlier assignment to this field, so the field's final text does not
        ' depend on which of the two runs last.
        lang_startform_csv_Datei = "CSV Datei"
        lang_startform_Artikelimport_Voreingestellte_Importe = "Voreingestellte Importe"
        ' These column captions are set only here and are not translated, so they appear as
        ' written.
        lang_startform_kundenArtikeldatenbank_column_name_LiefArtNr = "LiefArtNr"
        lang_startform_kundenArtikeldatenbank_column_name_Beschreibung = "Beschreibung"
        lang_startform_kundenArtikeldatenbank_column_name_EigenArtNr = "Eigene ArtikelNr"
        lang_startform_kundenArtikeldatenbank_column_name_Kennzeichen = "KZ"

        lang_bausatzfinder_msgbox_inhalt_erfolgsmeldung_Artikeluebernahme = "ok"

        lang_artikelbildanzeigen_drucken = "Drucken"
        lang_Drucken_ProduzentenArtikelnummer = "NPF"

    End Sub

End Module
