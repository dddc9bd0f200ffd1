Imports System.IO
Imports System.Security.Cryptography
Partial Module languageModule
#Region "italienisch"
    ''' <summary>
    ''' Assigns the Italian text to every language field. Each line only overwrites its own field,
    ''' so the order of the assignments carries no meaning. Any field not assigned here keeps the
    ''' value it held before this call, so a field added elsewhere also needs a line here.
    ''' </summary>
    Private Sub italienisch()
        'messages
        lang_messages_KeinBenutzerGewaehlt = "Non è stato selezionato nessun utente!"
        ' An apostrophe inside a string literal does not start a comment. Only a double quote in
        ' these texts would have to be written twice ("").
        lang_messages_ArtikelHinzugefuegt = "L'articolo è stato aggiunto!"
        ' Each value is a complete sentence with its own end mark. Nothing in this routine adds
        ' punctuation, so a changed text must carry its own "!" or "." the way its neighbours do.
        lang_messages_ArtikelDatenbankKopieren = "Copiare gli articoli nel database"
        ' The accented letters ("può") are stored directly in the literal. The source file
        ' therefore has to be saved in an encoding that keeps them, or every accented text in this
        ' routine is corrupted. The long sentence holds no line break, so any wrapping comes from
        ' where the text is shown.
        lang_messages_AlleArtikelInDBKopieren = "Tutti gli articoli dell'assortimento vengono copiati nel database. Dipendentemente dal numero di articoli può durare a lungo."
        lang_messages_BitteZugangsdatenPruefen = "Controllare i dati di accesso!"
        ' The polite prefix "Prego" is part of each literal. It is not added in code, so a text
        ' that should start with it has to contain it.
        lang_messages_BitteLogoWaehlen = "Prego selezionare il logo"
        lang_messages_BitteDenStammordnerWaehlen = "Prego selezionare la cartella base"
        ' All "messages" fields share the lang_messages_ prefix with no form name in it. The
        ' form-specific groups further down put the form name into each field name.
        lang_messages_ErstEinenNamenEingeben = "Bisogna specificare prima un nome!"
        lang_messages_BestellvorschlagKonnteNichtGeladenWerden = "La proposta d'ordine non può essere caricata!"
        lang_messages_EineGueltigeMengeEingeben = "Inserire una quantità valida!"
        lang_messages_BitteEingabePruefenAlleFelderMuessenGefuelltSein = "Prego controllare i dati inseriti! Tutti i campi devono essere compilati."
        lang_messages_ScannerdatenGehenVerloren = "I dati dello Scanner vanno persi!"
        lang_messages_BitteRichtigeMengeEingeben = "Prego inserire la quantità coretta!"
        ' Other fields for cancelling use the single word "Annulla". This field is a full warning
        ' sentence instead, so it cannot stand in for those.
        lang_messages_WennSieAbbrechenWirdKeinArtikelUebernommen = "Se annulla non viene caricato nessun articolo!"
        ' Each form has its own field, even where the wording is the same. Changing one "Annulla"
        ' leaves the others unchanged.
        lang_messages_Abbruch = "Annulla"
        ' The text ends by asking the user to pick an article, so it reads as an instruction
        ' rather than an error. Shortening it should keep that request.
        lang_messages_ArtikelMehrfachAuswahl = "E' stato letto dallo Scanner un numero articolo con il quale sono stati trovati più articoli. Prego selezionare l'articolo desiderato."
        lang_messages_ArtikelnummerNichtGefunden = "Il numero articolo non è stato trovato"
        ' This value ends with a question mark and no trailing space. A yes/no prompt built from
        ' it can be shown as it is, without extra text.
        lang_messages_ArtikelnummerInbekanntMoechtenSieDenArtikelDennochHinzufuegen = "Il numero articolo è sconosciuto! Aggiungere lo stesso questo articolo?"
        lang_messages_AuftragErfolgreichAlsOfflineWarenkorbGespeichert = "L'ordine è stato salvato con successo come carrello offline!"
        lang_messages_BestellvorschlagKonnteNichtGeloeschtWerden = "Non era possibile cancellare la proposta d'ordine!"
        ' The value ends with a colon and a space, so text appended after it reads as the start of
        ' a list.
        lang_messages_FolgendeArtikelKonntenNicht = "Non era possibile trasmettere i seguenti articoli: "
        ' There is no end mark after the second clause, unlike most messages here. The value is
        ' used exactly as written.
        lang_messages_SammelkorbPruefen = "Prego controllare il carrello! C'è un errore di inserimento"
        lang_messages_KommissionEingeben = "Prego specificare una commissione!"
        lang_messages_KeineArtikelVorhanden = "Nessun articolo presente!"
        lang_messages_LieferadressePruefen = "Prego controllare l'indirizzo di spedizione!"
        lang_messages_AuftragErfolgreichUebermittelt = "L'ordine è stato trasmesso con successo!"
        ' The value ends with a colon and a space, so a number appended after it stays separated
        ' from the label.
        lang_messages_Gesamtwert = "Valore totale: "
        ' Unlike lang_messages_Gesamtwert, this value has no colon and no trailing space.
        ' Appending "12,50" gives "Valore totale ordine12,50" here, but "Valore totale: 12,50"
        ' with the other field. The two are not interchangeable as prefixes.
        lang_messages_GesamtAuftragswert = "Valore totale ordine"
        lang_messages_ErsteLieferadresseGewaehlt = "Il primo indirizzo di consegna è stato impostato come indirizzo di consegna standard!"
        ' The value ends with a space, so the next text, if appended, does not run into this
        ' sentence.
        lang_messages_SieHabenEinenZuschnittartikelGewaehlt = "Ha selezionata un'articolo che può essere tagliato su misura! "
        ' This question pairs with the value above, which ends with a space. Joining the two gives
        ' "...su misura! Vuole tagliare l'articolo su misura?" with one space between the
        ' sentences.
        lang_messages_MochtenSieDenArtikelZuschneidenLassen = "Vuole tagliare l'articolo su misura?"
        lang_messages_keineArtikelHinzufuegenDatenWerdenVerarbeitet = "Non era possibile aggiungere articoli! Il sistema sta elaborando altri dati."

        'ArtikelmehrfachauswahlForm
        lang_artikelMehrfachauswahlForm_label_name_artikelbezeichnung = "Descrizione articolo"
        lang_artikelMehrfachauswahlForm_label_name_belsaroArtikelnummer = "Numero articolo BELSARO"
        lang_artikelMehrfachauswahlForm_label_name_produzentenArtikelnummer = "Numero articolo fornitore"
        ' EAN is the name of the article barcode standard and is kept untranslated. The same
        ' literal is assigned again to the customer article database column further down.
        lang_artikelMehrfachauswahlForm_label_name_ean = "EAN"

        'BHT300ArtikelAnzeigeForm
        lang_BHT300ArtikelAnzeigeForm_button_name_speichern = "Salvare la lista degli articoli come proposta d'ordine"
        lang_BHT300ArtikelAnzeigeForm_button_name_hinzufuegen = "Aggiungere la lista degli articoli al carrello"
        ' Grid column headers and form labels use separate fields, so the same term can be worded
        ' differently in each place.
        lang_BHT300ArtikelAnzeigeForm_datagrid_column_name_Bezeichnung = "Descrizione"
        lang_BHT300ArtikelAnzeigeForm_datagrid_column_name_Artikelnummer = "Numero articolo"
        ' "Confezione" is the text for packaging-unit fields in several forms, here a grid column.
        ' Each of those fields is separate, so a different wording in one form does not need to
        ' change the others.
        lang_BHT300ArtikelAnzeigeForm_datagrid_column_name_VPE = "Confezione"
        lang_BHT300ArtikelAnzeigeForm_datagrid_column_name_Mengeneinheit = "Unità di misura"
        lang_BHT300ArtikelAnzeigeForm_datagrid_column_name_Bestellmenge = "Quantità"

        'MengeneingabeForm
        lang_MengeneingabeForm_label_name_Verpackungseinheit = "Confezione:"
        lang_MengeneingabeForm_label_name_Bestellmenge = "Quantità:"
        ' "OK" is assigned as a literal like every other text. Keeping it as a field lets this
        ' button caption differ per language, even where it is written the same.
        lang_MengeneingabeForm_label_button_ok = "OK"
        lang_MengeneingabeForm_label_button_abbrechen = "Annulla"

        'PseudoartikelEingabeForm
        lang_PseudoartikelEingabeForm_label_name_ArtikelHinzufuegen = "Aggiungere l'articolo"
        lang_PseudoartikelEingabeForm_label_name_Artikelnummer = "Numero articolo"
        lang_PseudoartikelEingabeForm_label_name_Artikelbeschreibung = "Descrizione articolo"
        lang_PseudoartikelEingabeForm_label_name_Menge = "Quantità"
        lang_PseudoartikelEingabeForm_button_name_hinzufuegen = "Aggiungere"
        lang_PseudoartikelEingabeForm_button_name_abbrechen = "Annulla"

        'ScannerArtikeldatenWerdenVerarbeitetForm
        lang_ScannerArtikeldatenWerdenVerarbeitetForm_label_name_ScannerdatenWerdenVerarbeitet = "I dati dello Scanner vengono elaborati. Prego attendere!"
        lang_ScannerArtikeldatenWerdenVerarbeitetForm_button_name_Abbrechen = "Annulla"

        'bausatzfinderForm
        lang_bausatzfinderForm_label_name_lorvinixBausatzfinder = "lorvinix trova Set"
        lang_bausatzfinderForm_label_name_bausatzdateien = "File Set"
        lang_bausatzfinderForm_label_name_artikelgruppen = "Gruppi articolo"
        lang_bausatzfinderForm_label_name_artikel = "Articolo"
        ' The header strings in this section are short nouns. Longer wording would be shown
        ' exactly as stored, with no trimming in this routine.
        lang_bausatzfinderForm_label_name_metadaten = "Dati Meta"
        lang_bausatzfinderForm_button_name_bausaetzeAktualisieren = "Aggiornare i Set"
        lang_bausatzfinderForm_button_name_alleAusgewaehltenArtikelInDenSammelkorbUebernehmen = "Aggiungere tutti gli articoli selezionati nel carrello"
        lang_bausatzfinderForm_datagrid_column_name_verfuegbareBausatzdateien = "Set disponibili"
        ' Some grid headers use abbreviations while labels for the same data use the full wording.
        ' The two kinds are separate fields and can be changed independently.
        lang_bausatzfinderForm_datagrid_column_name_artikelnummer = "Nr. articolo"
        lang_bausatzfinderForm_datagrid_column_name_bezeichung = "Descrizione"
        lang_bausatzfinderForm_datagrid_column_name_menge = "Quantità"
        lang_bausatzfinderForm_datagrid_column_name_produzentenartikelnummer = "Nr. art. forn."
        ' This field and the column field three lines up both hold "Descrizione". They belong to
        ' different grids (article columns and metadata columns), so they stay separate fields.
        lang_bausatzfinderForm_datagrid_column_name_bezeichungMetaDaten = "Descrizione"
        lang_bausatzfinderForm_datagrid_column_name_wertMetaDaten = "Valore"

        'UebermittelteAuftraegeAnzeigenForm
        lang_UebermittelteAuftraegeAnzeigenForm_label_name_auftraege = "Ordini"
        ' The label "Posizioni" and the grid column "Posizioni" below are stored twice. Editing
        ' one does not touch the other.
        lang_UebermittelteAuftraegeAnzeigenForm_label_name_position = "Posizioni"
        lang_UebermittelteAuftraegeAnzeigenForm_button_name_auftragInSammelkorbLaden = "Caricare l'ordine nel carrello"
        lang_UebermittelteAuftraegeAnzeigenForm_button_name_auftragAusListeLoeschen = "Cancellare l'ordine dalla lista"
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_kommission = "Commissione"
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_datum = "Data"
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_information = "Informazione"
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_positionen = "Posizioni"
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_bezeichnung = "Descrizione"
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_artikelnummer = "Numero articolo"
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_menge = "Quantità"
        ' This header is the longest in its grid. It is written out in full rather than
        ' abbreviated like some headers of other grids.
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_GelieferteMenge = "Quantità consegnata"

        'bestellvorschlagForm
        lang_bestellvorschlagForm_button_name_onlineScanBestellvorschlaegeLaden = "Caricare online proposte d'ordine"
        lang_bestellvorschlagForm_button_name_bestellvorschlaegeLoeschen = "Cancellare proposta d'ordine"
        lang_bestellvorschlagForm_button_name_ladenUndLoeschen = "Caricare e cancellare"
        lang_bestellvorschlagForm_button_name_nurLaden = "Solo caricare"
        lang_bestellvorschlagForm_datagrid_column_name_name = "Nome"
        lang_bestellvorschlagForm_datagrid_column_name_erstellungsdatum = "Data creazione"
        lang_bestellvorschlagForm_datagrid_column_name_anzahlDerPositionen = "Numero posizioni"
        ' This column header names a file path. The value is only a caption and holds no path
        ' itself.
        lang_bestellvorschlagForm_datagrid_column_name_Dateipfad = "Percorso file"

        'BestellvorschlagSpeichernForm
        lang_BestellvorschlagSpeichernForm_label_name_NameBestellvorschlag = "Nome della proposta d'ordine"
        lang_BestellvorschlagSpeichernForm_button_name_abbrechen = "Annulla"
        lang_BestellvorschlagSpeichernForm_button_name_weiter = "Avanti"

        'bht300einstellungenForm
        lang_bht300einstellungenForm_label_name_name = "Impostazioni BHT300"
        lang_bht300einstellungenForm_label_name_comportWaehlen = "Selezionare porta COM"
        lang_bht300einstellungenForm_label_name_weitereEinstellungen = "Altre impostazioni"
        ' The "si/no" suffix with a slash is literal text shared in wording by several toggle
        ' labels. Each of those labels is its own field.
        lang_bht300einstellungenForm_label_name_scannersystemAnAus = "Sistema Scanner si/no"
        lang_bht300einstellungenForm_label_name_scanmengeMitVerpackungseinheitMultiplizieren = "Moltiplicare la quantità dello Scanner con la confezione"
        lang_bht300einstellungenForm_button_name_speichern = "Salva"

        'programmeinstellungenForm
        lang_programmeinstellungenForm_groupBox_name_pfadEinstellungen = "Impostazioni percorso"
        lang_programmeinstellungenForm_groupBox_name_logoEinstellungen = "Impostazioni Logo"
        lang_programmeinstellungenForm_groupBox_name_proxy = "Proxy"
        lang_programmeinstellungenForm_groupBox_name_proxyEinstellungen = "Impostazioni"
        lang_programmeinstellungenForm_groupBox_name_benutzerdaten = "Dati utente"
        lang_programmeinstellungenForm_label_name_hauptpfad = "Percorso principale"
        lang_programmeinstellungenForm_label_name_logoAnAus = "Logo si/no"
        lang_programmeinstellungenForm_label_name_proxyAnAus = "Proxy si/no"
        ' This is only the caption for an address entry. No proxy address or port value is set in
        ' this routine.
        lang_programmeinstellungenForm_label_name_proxyAdresse = "Indirizzo Proxy"
        lang_programmeinstellungenForm_label_name_port = "Porta"
        lang_programmeinstellungenForm_label_name_benutzerAnAus = "Utente si/no"
        lang_programmeinstellungenForm_label_name_benutzername = "Nome utente"
        ' This value is the caption text "Password" only. No credential is stored or assigned
        ' here.
        lang_programmeinstellungenForm_label_name_passwort = "Password"
        lang_programmeinstellungenForm_label_name_domaen = "Dominio"
        lang_programmeinstellungenForm_button_name_logoWaehlen = "Selezionare il Logo"
        lang_programmeinstellungenForm_button_name_speichern = "Salva"
        ' The field name contains the letter "Ü". Visual Basic allows Unicode letters in
        ' identifiers, so every reference has to spell it with that same character.
        lang_programmeinstellungenForm_label_name_EinstellungenAusInternetExplorerÜbernehmen = "Importare le impostazioni dall'Internet Explorer"

        'LieferanschriftWaehlenForm
        lang_LieferanschriftWaehlenForm_label_name_Waehlen = "Seleziona"
        ' The caption describes two effects at once, selecting and saving as standard. The field
        ' right above holds the short "Seleziona" for the plain choice.
        lang_LieferanschriftWaehlenForm_label_name_WaehlenUndAlsStandardSpeichern = "Selezionare l'indirizzo di spedizione e definire come indirizzo Standard"

        'belsaroZugangsverwaltungForm
        lang_belsaroZugangsverwaltungForm_label_name_belsaroZugangsverwaltung = "Gestione degli accessi BELSARO"
        ' These labels end with a colon, while the grid columns of the same form below repeat the
        ' words without one. The colon belongs only to the label fields.
        lang_belsaroZugangsverwaltungForm_label_name_name = "Nome:"
        lang_belsaroZugangsverwaltungForm_label_name_benutzername = "Nome utente:"
        lang_belsaroZugangsverwaltungForm_label_name_vbhkundennummer = "Numero cliente BELSARO:"
        lang_belsaroZugangsverwaltungForm_label_name_passwort = "Password:"
        lang_belsaroZugangsverwaltungForm_groupbox_name_zugangHinzufuegen = "Aggiungere accesso"
        lang_belsaroZugangsverwaltungForm_button_name_markiertenZugangloeschen = "Cancellare accesso selezionato"
        lang_belsaroZugangsverwaltungForm_button_name_hinzufuegen = "Aggiungi"
        lang_belsaroZugangsverwaltungForm_datagrid_column_name_name = "Nome"
        lang_belsaroZugangsverwaltungForm_datagrid_column_name_kundennummer = "Numero cliente"
        lang_belsaroZugangsverwaltungForm_datagrid_column_name_benutzername = "Nome utente"

        'WaitForm
        lang_WaitForm_label_name_KstWerdenGeladen = "Centri di costo/Indirizzi di spedizioni vengono aggiornati, prego attendere"
        lang_WaitForm_label_name_Abbrechen = "Annulla"

        'ZugangWaehlenForm
        lang_ZugangWaehlenForm_label_name_Name = "Prego selezionare accesso"
        ' The field name marks this as a label, but the value "Avanti" is a forward-step word. The
        ' name only selects which field receives it.
        lang_ZugangWaehlenForm_label_name_Weiter = "Avanti"
        lang_ZugangWaehlenForm_Column_name_Name = "Nome"
        lang_ZugangWaehlenForm_Column_name_Kundennummer = "Numero cliente"

        'SortimenteAnzeigenForm
        lang_SortimenteAnzeigenForm_label_name_Name = "Riepilogo assortimenti"
        lang_SortimenteAnzeigenForm_label_name_SortimenteAktualisieren = "Aggiornare gli assortimenti"
        lang_SortimenteAnzeigenForm_label_name_SortimentDruckenBarcode = "Stampare come lista articoli con Barcode l'assortimento selezionato"
        lang_SortimenteAnzeigenForm_label_name_AlleArtikelInArtikelDBLaden = "Copiare tutti gli articoli degli assortimenti nel database degli articoli"
        lang_SortimenteAnzeigenForm_label_name_AlleArtikelInSammelkorbLaden = "Copiare tutti gli articoli degli assortimenti nel carrello"
        lang_SortimenteAnzeigenForm_label_Column_Name = "Nome"
        lang_SortimenteAnzeigenForm_label_Column_Sortimentsnummer = "Numero assortimento"
        lang_SortimenteAnzeigenForm_label_Column_Artikelbezeichnung = "Descrizione articolo"
        lang_SortimenteAnzeigenForm_label_Column_BELSAROArtikelnummer = "Numero articolo BELSARO"
        lang_SortimenteAnzeigenForm_label_Column_Verpackungseinheit = "Confezione"
        lang_SortimenteAnzeigenForm_label_Column_Mengeneinheit = "Unità di misura"
        lang_SortimenteAnzeigenForm_label_Column_ProduzentenArtikelnummer = "Numero articolo fornitore"
        ' "ID" is the value of three identifier-column fields in this routine, here and in two
        ' customer article database columns. All three are plain literals.
        lang_SortimenteAnzeigenForm_label_Column_KZ = "ID"

        'WaitSortimentLadenForm
        lang_WaitSortimentLadenForm_label_name_Aktualisieren = "Gli assortimenti vengono aggiornati"
        lang_WaitSortimentLadenForm_label_name_Abbrechen = "Annulla"

        'startform
        lang_startform_grpBox_name_auftrag = "Ordine"
        lang_startform_grpBox_name_kundenArtikeldatenbank = "Database articoli del cliente"
        lang_startform_grpBox_name_kopfdaten = "Testate"
        lang_startform_grpBox_name_lieferanschrift = "Indirizzo di spedizione"
        lang_startform_grpBox_name_sammelkorb = "Carrello"
        ' The value ends with a space, so a version number appended after it stays a separate
        ' word.
        lang_startform_titel = "lorvinix easyScan versione "
        ' The start-form labels from here down have no colons, while the address labels below do.
        ' The colon is in the value, so each label shows whichever form its text holds.
        lang_startform_label_name_kommission = "Commissione"
        lang_startform_label_name_wunschliefertermin = "Termine di consegna desiderato"
        lang_startform_label_name_interneAuftragsbemerkung = "Annotazione interna"
        lang_startform_label_name_teillieferungErlaubt = "Spedizione parziale permessa"
        lang_startform_label_name_name = "Nome:"
        lang_startform_label_name_name2 = "Nome 2:"
        ' The address labels end with a colon inside the literal. "Via Nr:" has no dot after "Nr",
        ' unlike the abbreviated column headers elsewhere.
        lang_startform_label_name_strasseNr = "Via Nr:"
        lang_startform_label_name_plzOrt = "CAP / Località:"
        lang_startform_label_name_land = "Paese:"
        lang_startform_label_name_nameTelefonnummer = "Nome / Nr. tel.:"
        lang_startform_label_name_belsaroTour = "Tour BELSARO"
        lang_startform_label_name_paketdienst = "Vettore espresso"
        lang_startform_label_name_lieferanschriftwaehlen = "Selezionare l'indirizzo di spedizione"
        lang_startform_button_name_artikelHinzufuegen = "Aggiungere l'articolo"
        lang_startform_button_name_gespeicherteArtikeldatenUndListen = "Dati e liste articolli salvati"
        lang_startform_button_name_belsaroSortimenteAnzeigen = "Visualizza gli assortimenti"
        lang_startform_button_name_bausatzfinder = "lorvinix trova Set"
        lang_startform_button_name_bestellvorschlaegeAnzeigenUndLaden = "Visualizza e carica proposte d'ordine"
        lang_startform_button_name_uebermittelteAuftraegeAnzeigen = "Visualizza ordini trasmessi"
        lang_startform_button_name_einstellungen = "Impostazioni"
        lang_startform_button_name_kostenstellenLieferadressenAktualisieren = "Aggiornare centri di costo / Indirizzi di spedizoni"
        lang_startform_button_name_bht300Einstellungen = "Impostazioni BHT300"
        lang_startform_button_name_belsaroZugangsdaten = "Dati di accesso BELSARO"
        lang_startform_button_name_einstellungenUntermenue = "Impostazioni"
        lang_startform_button_name_programmupdate = "Aggiornamento programma"
        lang_startform_button_name_belsaroKundenportal = "Portale clienti BELSARO"
        lang_startform_button_name_sammelkorbFunktionen = "Funzioni carrello"
        lang_startform_button_name_sammelkorbAlsAuftragZurBelsaroUebermitteln = "Trasmette il carrello come ordine alla BELSARO"
        lang_startform_button_name_sammelkorbAlsAuftragZurBelsaroUebermittelnUndDrucken = "Trasmette il carrello come ordine alla BELSARO e stamparlo"
        lang_startform_button_name_preisLiefermengePruefen = "Controllare prezzo e quantità"
        lang_startform_button_name_AufschlagrechnerFuerPreisspalte = "Calcolatore di maggiorazione per colonna prezzo"
        lang_startform_button_name_SammelkorbAlsBestellvorschlagSpeichern = "Salvare il carrello come proposta d'ordine"
        ' This field name extends the name of the field above with a suffix. That groups these
        ' sub-entries under the "save cart as order proposal" entry without changing what each
        ' field holds.
        lang_startform_button_name_SammelkorbAlsBestellvorschlagSpeichern_standardAlsBestellvorschlagSpeichern = "Salvare lo Standard come proposta d'ordine"
        lang_startform_button_name_SammelkorbAlsBestellvorschlagSpeichern_onlineAlsBelsaro24BestellvoschlagSpeichern = "Salvare online come proposta d'ordine BELSARO24"
        lang_startform_button_name_SammelkorbDrucken = "Stampare il carrello"
        ' The four SammelkorbDrucken_ suffixes name print variants under the print entry above.
        ' Each caption is a single literal, independent of its parent text.
        lang_startform_button_name_SammelkorbDrucken_liste = "Lista"
        lang_startform_button_name_SammelkorbDrucken_barcodeliste = "Lista Barcode"
        lang_startform_button_name_SammelkorbDrucken_katalogseite = "Pagina catalogo"
        lang_startform_button_name_SammelkorbDrucken_etiketten = "Etichette"
        ' These texts are menu entries and are shown exactly as written, including the sizes.
        lang_startform_button_name_SammelkorbDrucken_etiketten_vbhstandard = "BELSARO Standard 105 x 25"
        ' This value repeats the text of the entry above and adds "con prezzo". Changing the
        ' shared part means editing both lines.
        lang_startform_button_name_SammelkorbDrucken_etiketten_vbhstandardMitPreis = "BELSARO Standard 105 x 25 con prezzo"
        lang_startform_button_name_SammelkorbDrucken_etiketten_belsaroGross = "BELSARO etichetta 105 x 35"
        lang_startform_button_name_SammelkorbLoeschen = "Cancellare carrello"
        lang_startform_button_name_SammelkorbAlsauftragUebermittelnSchnellButton = "Trasmettere carrello come ordine"
        ' "Qtà" is an abbreviation of "Quantità" used only in these cart column headers. Other
        ' grids in this routine use the full word.
        lang_startform_sammelkorb_column_name_bestMenge = "Qtà ordinata"
        lang_startform_sammelkorb_column_name_liefMenge = "Qtà da spedire"
        lang_startform_sammelkorb_column_name_bezeichnung = "Descrizione"
        lang_startform_sammelkorb_column_name_preis = "Prezzo"
        lang_startform_sammelkorb_column_name_preisdimension = "Dim. Prezzo"
        lang_startform_sammelkorb_column_name_belsaroInformation = "BELSARO Info"
        lang_startform_sammelkorb_column_name_belsaroArtikelnummer = "Numero articolo BELSARO"
        lang_startform_sammelkorb_column_name_produzentenartikelnummer = "Nr. Art. Forn."
        lang_startform_sammelkorb_column_name_mengeneinheit = "Unità di misura"
        lang_startform_kundenArtikeldatenbank_column_name_artikelbild = "Immagine articolo"
        lang_startform_kundenArtikeldatenbank_column_name_bezeichnung = "Descrizione"
        lang_startform_kundenArtikeldatenbank_column_name_belsaroArtikelnummer = "Numero articolo BELSARO"
        lang_startform_kundenArtikeldatenbank_column_name_vpe = "Confezione"
        lang_startform_kundenArtikeldatenbank_column_name_mengeneinheit = "Unità di misura"
        lang_startform_kundenArtikeldatenbank_column_name_ean = "EAN"
        lang_startform_kundenArtikeldatenbank_column_name_produzentenartikelnummer = "Nr. Art. Forn."
        lang_startform_kundenArtikeldatenbank_column_name_lagerort = "Magazzino"
        ' MIN and MAX are written in capitals and are the same in Italian. They are still assigned
        ' here so that this routine sets every listed field.
        lang_startform_kundenArtikeldatenbank_column_name_min = "MIN"
        lang_startform_kundenArtikeldatenbank_column_name_max = "MAX"
        lang_startform_kundenArtikeldatenbank_column_name_richtmenge = "Quantità indicativa"
        lang_startform_kundenArtikeldatenbank_column_name_artikelkennzeichen = "ID"

        'Drucken:
        lang_Drucken_Menge = "Quantità"
        lang_Drucken_Artikelnummer = "Numero articolo"
        lang_Drucken_Bezeichnung = "Descrizione"
        lang_Drucken_Preis = "Prezzo"
        lang_Drucken_Preiseinheit = "Unità di prezzo"
        ' The print title has no trailing space or "versione". Unlike the start-form title, it is
        ' not written for a version number to follow.
        lang_Drucken_titel = "lorvinix easyScan"
        ' The leading and trailing spaces are part of the wording. Joined as seite & 3 & von & 7,
        ' the two texts give "pagina 3 di 7".
        lang_Drucken_seite = "pagina "
        ' The leading and trailing spaces are part of the wording. Joined as seite & 3 & von & 7,
        ' the two texts give "pagina 3 di 7".
        lang_Drucken_von = " di "
        ' "Barcode" is kept as the English word and written alike in several captions. Each
        ' caption is a separate literal.
        lang_Drucken_Barcode = "Barcode"
        ' These values are named as file name parts. If they are used that way, they must not
        ' contain characters Windows forbids in file names, such as \ / : * ? " < > |.
        lang_Drucken_Dateiname_Artikelliste = "Lista"
        ' The name parts are single words without spaces, accents or separators. That keeps them
        ' plain if they are joined into a file name.
        lang_Drucken_Dateiname_Barcodeliste = "Listabarcode"
        lang_Drucken_Dateiname_Katalog = "Catalogo"
        lang_Drucken_Dateiname_Etiketten = "Etichette"

        'Dialoge
        lang_Dialoge_SpeichernUnter = "Salva file come"

        'ArtikelHinzufuegenForm
        lang_artikelHinzufuegenForm_label_name_artikelnummer = "Numero articolo"
        lang_artikelHinzufuegenForm_label_name_artikelAuswahlbox = "Selezione articolo"
        lang_artikelHinzufuegenForm_label_name_belsaroArtikelnummer = "Numero articolo BELSARO"
        lang_artikelHinzufuegenForm_label_name_produzentenArtikelnummer = "Numero articolo fornitore"
        lang_artikelHinzufuegenForm_label_name_verpackungseinheit = "Confezione"
        lang_artikelHinzufuegenForm_label_name_bestellmenge = "Quantità"
        lang_artikelHinzufuegenForm_button_name_suchen = "Cerca"
        lang_artikelHinzufuegenForm_button_name_hinzufuegen = "Aggiungere"

        'Artikel Importkonfiguration
        lang_ArtikelImportConfig_FormUeberschrift = "Importa articolo "
        lang_ArtikelImportConfig_Label_Gespeicherte_Einstellungen = "Impostazioni salvate "
        ' This label ends with a colon. The label below for the separator follows the same
        ' pattern, while the radio-button captions have none.
        lang_ArtikelImportConfig_Label_Datei_Zeichencodierung = "File codifica die caratteri:"
        lang_ArtikelImportConfig_Label_Trennzeichen = "Separatore:"
        lang_ArtikelImportConfig_Radiobutton_Artikeldatenbank = "Database articoli"
        lang_ArtikelImportConfig_Radiobutton_Sammelkorb = "Carello"
        lang_ArtikelImportConfig_Label_Datenbankfelder = "Campi del database"
        lang_ArtikelImportConfig_Label_Dateifelder = "Campi del file"
        lang_ArtikelImportConfig_Label_Zusammenfuehrungen = "Unione dei campi"
        lang_ArtikelImportConfig_Button_Zusammenfuehren = "Unisci"
        lang_ArtikelImportConfig_Button_DatenimportSpeichern = "Salvare importazione dati"
        lang_ArtikelImportConfig_Button_DatenimportStarten = "Lanciare importazione dati"
        lang_ArtikelImportConfig_Button_DateiWaehlen = "Selezionare file"
        ' The leading and trailing spaces are part of the value and are kept as written.
        lang_ArtikelImportConfig_Texte_DateiWaehlen = " Selezionare file "
        ' The value ends with a space, so text placed after it stays separated.
        lang_ArtikelImportConfig_Texte_nichtAlleArtikel = "Non era possibile importare tutti gli articoli! "
        ' The value tells the user that special characters are not allowed and ends with a space.
        ' Nothing in this routine enforces that rule; it only sets the text.
        lang_ArtikelImportConfig_Texte_GebenSieEinenNamenEin = "Inserire un nome. Caratter speciali non sono permessi! "
        lang_ArtikelImportConfig_Texte_Einstellungsname = "Nome impostazioni"
        ' The confirmation is phrased as a question ending in "?". A yes/no dialog can show it
        ' unchanged.
        lang_ArtikelImportConfig_Texte_EinstellungWirklichLoeschen = "Cancellare le impostazioni?"
        lang_ArtikelImportConfig_Texte_Datenbankfeld = "Campo del database"
        lang_ArtikelImportConfig_Texte_Dateifeld = "Campo del file"
        lang_ArtikelImportConfig_Texte_Auftragsart = "Tipo ordine"

        'Startform CSV Import
        lang_startform_button_name_Import = "Importare file"
        ' "Z10" is part of the caption text and is kept exactly as written.
        lang_startform_button_name_Import_KlaesZubehoer = "File accessori Klaes Z10"
        lang_startform_OpenDialog_name_Import_KlaesZubehoer = "Selezionare file accessori Klaes"

        'Programmeinstellungen Formular:
        lang_programmeinstellungenForm_groupBox_name_weitereEinstellungen = "Altre impostazioni"
        ' This checkbox caption is assigned right after the group-box caption it sits under. Order
        ' still does not matter, since each line sets only its own field.
        lang_programmeinstellungenForm_checkbox_Pseudo_zulassen = "Aggiungere articoli pseudo"

        'BausaetzeImport:
        lang_bausaetze_msgbox_es_gibt_neue_Bausaetze = "I kit sono sono più aggiornati. Prego premere il pulsante Attualizzare kit! "

        'Startform CSV Import
        lang_startform_Artikelimport_in_Kundenartikeldatenbank = "Importazione articoli per il configuratore "
        lang_startform_csv_Datei = "File CSV"
        lang_startform_Artikelimport_Voreingestellte_Importe = "Importazione preimpostata "
        ' The capitalisation "Nr. art. forn." differs from the "Nr. Art. Forn." assigned to other
        ' columns of the same database grid. Each header shows only its own literal.
        lang_startform_kundenArtikeldatenbank_column_name_LiefArtNr = "Nr. art. forn."
        lang_startform_kundenArtikeldatenbank_column_name_Beschreibung = "Descrizione"
        lang_startform_kundenArtikeldatenbank_column_name_EigenArtNr = "Nr. articolo proprio"
        lang_startform_kundenArtikeldatenbank_column_name_Kennzeichen = "ID"
        ' This field holds a short success text. It has its own field apart from the other
        ' messages.
        lang_bausatzfinder_msgbox_inhalt_erfolgsmeldung_Artikeluebernahme = "ok"

        'Startform Artikelbild
        lang_artikelbildanzeigen_drucken = "stampare"
        ' This print field holds the same wording as the supplier number labels of several forms.
        ' It is a separate assignment, so a change there must be repeated here.
        lang_Drucken_ProduzentenArtikelnummer = "Numero articolo fornitore"
    End Sub
#End Region



End Module
