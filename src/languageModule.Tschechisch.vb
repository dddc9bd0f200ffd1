' Puts Czech text into the string variables of languageModule, one plain assignment per variable,
' under comment headings that name the form, menu, grid or print routine each group is labelled
' for. The routine takes no input, has no branches and returns nothing, so each call leaves these
' variables holding exactly the values written here. Assignment replaces whatever a variable held
' before, so the text in effect afterwards is whatever the most recently run language routine
' wrote, and calling this one again restores the Czech set. Being Private, it can be invoked only
' from code inside languageModule.
Partial Module languageModule
    ''' <summary>
    ''' No statement here reads any variable, so the order of lines carries no meaning: lines can be
    ''' moved between groups without changing the result, as long as each variable is still assigned
    ''' once. The literals contain accented Czech letters, so the source must be saved in an
    ''' encoding that keeps them, such as UTF-8. Saving it in a narrower code page would alter those
    ''' letters in every affected value.
    ''' </summary>
    Private Sub tschechisch()
        ' Values prefixed lang_messages_ are whole sentences, many with their own closing
        ' punctuation. A double quote inside any of these texts would have to be written twice to
        ' stay inside the Visual Basic literal.
        lang_messages_KeinBenutzerGewaehlt = "Není vybrán žádný uživatel!"
        lang_messages_ArtikelHinzugefuegt = "Položka přidána!"
        lang_messages_ArtikelDatenbankKopieren = "Položku kopírovat do databanky"
        ' One literal holds two sentences and contains no newline. A line break inside the message
        ' would need a newline character joined into the string explicitly.
        lang_messages_AlleArtikelInDBKopieren = "Veškeré položky ze sortimentu budou zkopírovány do databanky.Proces může v závislosti na počtu položek trvat déle."
        lang_messages_BitteZugangsdatenPruefen = "Ověřte prosím Vaše přístupová data!"
        lang_messages_BitteLogoWaehlen = "Zvolte prosím LOGO"
        lang_messages_BitteDenStammordnerWaehlen = "Zvolte prosím kmenový adresář"
        lang_messages_ErstEinenNamenEingeben = "Nejprve zadejte jméno!"
        lang_messages_BestellvorschlagKonnteNichtGeladenWerden = "Návrh objednávky nemohl být uložen!"
        lang_messages_EineGueltigeMengeEingeben = "Zadejte platné množství!"
        lang_messages_BitteEingabePruefenAlleFelderMuessenGefuelltSein = "Zkontrolujte zadání! Musí být vyplněna všechna pole."
        lang_messages_ScannerdatenGehenVerloren = "Došlo ke ztrátě skenovaných dat!"
        lang_messages_BitteRichtigeMengeEingeben = "Zadejte prosím správné množství!"
        lang_messages_WennSieAbbrechenWirdKeinArtikelUebernommen = "Pokud proces přerušíte,nebudou přeneseny žádné položky!"
        ' The same Czech word is also assigned to the cancel variables of several groups below.
        ' Each of those is its own variable, so rewording this one leaves the others unchanged.
        lang_messages_Abbruch = "Přerušit"
        lang_messages_ArtikelMehrfachAuswahl = "Bylo naskenováno číslo položky,ke kterému bylo nalezeno více položek.Vyberte prosím požadované zboží."
        lang_messages_ArtikelnummerNichtGefunden = "Číslo položky nenalezeno"
        lang_messages_ArtikelnummerInbekanntMoechtenSieDenArtikelDennochHinzufuegen = "Neznámé číslo položky! Chcete položku přesto přidat?"
        lang_messages_AuftragErfolgreichAlsOfflineWarenkorbGespeichert = "Zakázka úspěšně uložena jako Offline-nákupní koš!"
        lang_messages_BestellvorschlagKonnteNichtGeloeschtWerden = "Návrh objednávky nemůže být vymazán!"
        ' The value ends with a colon and a space, so any text placed straight after it, such as a
        ' run of item numbers, is already separated from it. Trimming the literal would run the
        ' two together.
        lang_messages_FolgendeArtikelKonntenNicht = "Následující položky nemohly být přeneseny: "
        lang_messages_SammelkorbPruefen = "Ověřte prosím nákup koš! Chyba zadání"
        lang_messages_KommissionEingeben = "Zadejte prosím číslo/jméno zakázky!"
        lang_messages_KeineArtikelVorhanden = "Žádná taková položka k dispozici!"
        lang_messages_LieferadressePruefen = "Zkontrolujte prosím adresu dodání!"
        lang_messages_AuftragErfolgreichUebermittelt = "Zakázka úspěšně přenesena!"
        ' Ends with a colon and a space like the message above, while the similar total on the
        ' next line has neither. The two are therefore not interchangeable where further text
        ' follows.
        lang_messages_Gesamtwert = "Celková hodnota: "
        lang_messages_GesamtAuftragswert = "Celková hodnota zakázky"
        lang_messages_ErsteLieferadresseGewaehlt = "První adresa dodání byla uložena jako běžná dodací adresa."
        lang_messages_SieHabenEinenZuschnittartikelGewaehlt = "Zvolili jste materiál,který je možné přesně nařezat!"
        lang_messages_MochtenSieDenArtikelZuschneidenLassen = "Chcete si nechat materiál nařezat?"
        lang_messages_keineArtikelHinzufuegenDatenWerdenVerarbeitet = "Momentálně není možné vložit žádnou položku! Data se právě zpracovávají."

        'artikelMehrfachauswahlForm
        lang_artikelMehrfachauswahlForm_label_name_artikelbezeichnung = "Označení položky"
        ' Like the first caption in this group, these have no trailing colon, unlike the input
        ' labels further down. EAN is the abbreviation of the public barcode standard and is kept
        ' as is, as it is again for the customer article grid.
        lang_artikelMehrfachauswahlForm_label_name_belsaroArtikelnummer = "BELSARO číslo položky"
        lang_artikelMehrfachauswahlForm_label_name_produzentenArtikelnummer = "výrobní číslo položky"
        lang_artikelMehrfachauswahlForm_label_name_ean = "EAN"


        'BHT300ArtikelAnzeigeForm - Dialog für den Import von Scannerdaten
        lang_BHT300ArtikelAnzeigeForm_button_name_speichern = "Seznam položek uložit jako návrh objednávky"
        lang_BHT300ArtikelAnzeigeForm_button_name_hinzufuegen = "Seznam položek přidat do nákupního koše"
        'DataGrid im BHT300ArtikelAnzeige
        lang_BHT300ArtikelAnzeigeForm_datagrid_column_name_Bezeichnung = "Označení"
        lang_BHT300ArtikelAnzeigeForm_datagrid_column_name_Artikelnummer = "Číslo položky"
        ' Same meaning as the packaging-unit label in the quantity-entry group, but a separate
        ' variable, so each can be worded independently.
        lang_BHT300ArtikelAnzeigeForm_datagrid_column_name_VPE = "Balicí jednotka"
        lang_BHT300ArtikelAnzeigeForm_datagrid_column_name_Mengeneinheit = "Množstevní jednotka"
        lang_BHT300ArtikelAnzeigeForm_datagrid_column_name_Bestellmenge = "Objednané množství"


        'MengeneingabeForm
        lang_MengeneingabeForm_label_name_Verpackungseinheit = "Balící jednotka:"
        lang_MengeneingabeForm_label_name_Bestellmenge = "Objednané množství:"
        ' OK is left in its common international form. It is a different variable from the
        ' lowercase confirmation text set near the end of the routine.
        lang_MengeneingabeForm_label_button_ok = "OK"
        lang_MengeneingabeForm_label_button_abbrechen = "Přerušit"

        'PseudoartikelEingabeForm
        lang_PseudoartikelEingabeForm_label_name_ArtikelHinzufuegen = "Přidat položku"
        ' Captions for entering an item by hand: number, description and quantity. None of these
        ' values ends in a colon, unlike the quantity-entry labels just above.
        lang_PseudoartikelEingabeForm_label_name_Artikelnummer = "Číslo položky"
        lang_PseudoartikelEingabeForm_label_name_Artikelbeschreibung = "Popis položky"
        lang_PseudoartikelEingabeForm_label_name_Menge = "Množství"
        lang_PseudoartikelEingabeForm_button_name_hinzufuegen = "Přidat"
        lang_PseudoartikelEingabeForm_button_name_abbrechen = "Přerušit"


        ' ScannerArtikeldatenWerdenVerarbeitetForm
        lang_ScannerArtikeldatenWerdenVerarbeitetForm_label_name_ScannerdatenWerdenVerarbeitet = "Skenovaná data se zpracovávají. Prosím čekejte!"
        lang_ScannerArtikeldatenWerdenVerarbeitetForm_button_name_Abbrechen = "Přerušit"

        ' bausatzFinderForm
        lang_bausatzfinderForm_label_name_lorvinixBausatzfinder = "LORVINIX vyhledávač"
        ' Captions for the kit finder's panels come first, then button texts, then grid headers.
        ' The grouping follows the name parts label, button and datagrid_column in each variable.
        lang_bausatzfinderForm_label_name_bausatzdateien = "Data sestav"
        lang_bausatzfinderForm_label_name_artikelgruppen = "Skupiny položek"
        lang_bausatzfinderForm_label_name_artikel = "Položka"
        lang_bausatzfinderForm_label_name_metadaten = "Metadata"
        lang_bausatzfinderForm_button_name_bausaetzeAktualisieren = "Aktualizovat sestavy"
        lang_bausatzfinderForm_button_name_alleAusgewaehltenArtikelInDenSammelkorbUebernehmen = "Všechny vybrané položky převzít do nákupního koše"
        lang_bausatzfinderForm_datagrid_column_name_verfuegbareBausatzdateien = "Sestavy k dispozici"
        lang_bausatzfinderForm_datagrid_column_name_artikelnummer = "Číslo položky"
        lang_bausatzfinderForm_datagrid_column_name_bezeichung = "Označení"
        lang_bausatzfinderForm_datagrid_column_name_menge = "Množství"
        ' A shortened form of the producer item number, with periods and no spaces. It is shorter
        ' than the label used in the multiple-selection group and kept in its own variable.
        lang_bausatzfinderForm_datagrid_column_name_produzentenartikelnummer = "Výrobní č.pol."
        ' Same text as the article grid's description header two lines up. Separate variables let
        ' the article grid and the metadata grid be worded independently.
        lang_bausatzfinderForm_datagrid_column_name_bezeichungMetaDaten = "Označení"
        lang_bausatzfinderForm_datagrid_column_name_wertMetaDaten = "Hodnota"

        ' UebermittelteAuftraegeAnzeigenForm
        lang_UebermittelteAuftraegeAnzeigenForm_label_name_auftraege = "Zakázky"
        lang_UebermittelteAuftraegeAnzeigenForm_label_name_position = "Pozice"
        lang_UebermittelteAuftraegeAnzeigenForm_button_name_auftragInSammelkorbLaden = "Zakázku nahrát do nákupního koše"
        lang_UebermittelteAuftraegeAnzeigenForm_button_name_auftragAusListeLoeschen = "Zákázku vymazat ze seznamu"
        ' UebermittelteAuftraegeAnzeigenForm Auftraege-Tabelle
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_kommission = "Číslo-název objednávky"
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_datum = "Datum"
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_information = "Informace"
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_positionen = "Pozice"
        ' UebermittelteAuftraegeAnzeigenForm Positionen-Tabelle
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_bezeichnung = "Označení"
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_artikelnummer = "Číslo položky"
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_menge = "Množství"


        ' bestellvorschlagForm
        lang_bestellvorschlagForm_button_name_onlineScanBestellvorschlaegeLaden = "Nahrát online skenované návrhy objednávek"
        lang_bestellvorschlagForm_button_name_bestellvorschlaegeLoeschen = "Vymazat návrh objednávky"
        lang_bestellvorschlagForm_button_name_ladenUndLoeschen = "Uložit a vymazat"
        ' Starts in lowercase, unlike the other button texts in this group. The value is used
        ' exactly as written, since no capitalisation is applied here.
        lang_bestellvorschlagForm_button_name_nurLaden = "pouze uložit"
        lang_bestellvorschlagForm_datagrid_column_name_name = "Jméno"
        lang_bestellvorschlagForm_datagrid_column_name_erstellungsdatum = "Datum vyhotovení"
        lang_bestellvorschlagForm_datagrid_column_name_anzahlDerPositionen = "Počet pozic"
        ' The header for the file path column is one more short noun phrase in the same grid group
        ' as name, creation date and position count.
        lang_bestellvorschlagForm_datagrid_column_name_Dateipfad = "Datová cesta"

        ' BestellvorschlagSpeichernForm
        lang_BestellvorschlagSpeichernForm_label_name_NameBestellvorschlag = "Jméno návrhu objednávky"
        lang_BestellvorschlagSpeichernForm_button_name_abbrechen = "Přerušit"
        lang_BestellvorschlagSpeichernForm_button_name_weiter = "Další"


        'bht300einstellungenForm
        lang_bht300einstellungenForm_label_name_name = "Nastavení BHT300"
        ' Keeps the common technical term for a serial port, so it stays recognisable next to a
        ' port list.
        lang_bht300einstellungenForm_label_name_comportWaehlen = "Zvolte COM port"
        lang_bht300einstellungenForm_label_name_weitereEinstellungen = "Další nastavení"
        lang_bht300einstellungenForm_label_name_scannersystemAnAus = "Skenovací systém  ON/OFF"
        lang_bht300einstellungenForm_label_name_scanmengeMitVerpackungseinheitMultiplizieren = "Naskenované množství vynásobit balící jednotkou"
        lang_bht300einstellungenForm_button_name_speichern = "Uložit"

        'programmeinstellungenForm
        lang_programmeinstellungenForm_groupBox_name_pfadEinstellungen = "Nastavení cesty"
        lang_programmeinstellungenForm_groupBox_name_logoEinstellungen = "Nastavení Loga"
        lang_programmeinstellungenForm_groupBox_name_proxy = "Proxy"
        lang_programmeinstellungenForm_groupBox_name_proxyEinstellungen = "Nastavení"
        lang_programmeinstellungenForm_groupBox_name_benutzerdaten = "Uživatelská data"
        ' The settings-form captions mix group-box titles and labels without colons. The user-data
        ' labels below likewise carry no colon in the value.
        lang_programmeinstellungenForm_label_name_hauptpfad = "Hlavní cesta"
        lang_programmeinstellungenForm_label_name_logoAnAus = "Logo ON/OFF"
        lang_programmeinstellungenForm_label_name_proxyAnAus = "Proxy ON/OFF"
        lang_programmeinstellungenForm_label_name_proxyAdresse = "Proxy adresa"
        lang_programmeinstellungenForm_label_name_port = "Port"
        lang_programmeinstellungenForm_label_name_benutzerAnAus = "Uživatel ON/OFF"
        lang_programmeinstellungenForm_label_name_benutzername = "Jméno uživatele"
        lang_programmeinstellungenForm_label_name_passwort = "Heslo"
        lang_programmeinstellungenForm_label_name_domaen = "Doména"
        lang_programmeinstellungenForm_button_name_logoWaehlen = "Zvolte Logo"
        lang_programmeinstellungenForm_button_name_speichern = "Uložit"
        lang_programmeinstellungenForm_label_name_EinstellungenAusInternetExplorerÜbernehmen = "Převzít nastavení z Internet Exploreru"

        'LieferanschriftWaehlenForm
        lang_LieferanschriftWaehlenForm_label_name_Waehlen = "Vybrat"
        ' The second caption combines choosing an address with saving it as the default. Its
        ' length is independent of the shorter choose caption above.
        lang_LieferanschriftWaehlenForm_label_name_WaehlenUndAlsStandardSpeichern = "Vybrat adresu dodání a uložit jako standardní adresu"

        ' belsaroZugangsverwaltungForm
        lang_belsaroZugangsverwaltungForm_label_name_belsaroZugangsverwaltung = "BELSARO přístup administrátora"
        ' The access-management labels end in a colon, while the table headers after the next
        ' heading do not. Both forms exist as separate variables.
        lang_belsaroZugangsverwaltungForm_label_name_name = "Jméno:"
        lang_belsaroZugangsverwaltungForm_label_name_benutzername = "Uživatelské jméno:"
        lang_belsaroZugangsverwaltungForm_label_name_vbhkundennummer = "BELSARO číslo zákazníka:"
        lang_belsaroZugangsverwaltungForm_label_name_passwort = "Heslo:"
        lang_belsaroZugangsverwaltungForm_groupbox_name_zugangHinzufuegen = "Přidat přístup"
        lang_belsaroZugangsverwaltungForm_button_name_markiertenZugangloeschen = "označený přístup vymazat"
        lang_belsaroZugangsverwaltungForm_button_name_hinzufuegen = "Přidat"
        ' belsaroZugangsverwaltungForm Zugangsdatenstabelle
        lang_belsaroZugangsverwaltungForm_datagrid_column_name_name = "Jméno"
        lang_belsaroZugangsverwaltungForm_datagrid_column_name_kundennummer = "Číslo zákazníka"
        lang_belsaroZugangsverwaltungForm_datagrid_column_name_benutzername = "Jméno uživatele"

        'WaitForm
        lang_WaitForm_label_name_KstWerdenGeladen = "Obch.středisko / adresa dodání jsou aktualizovány,prosím čekejte"
        lang_WaitForm_label_name_Abbrechen = "Přerušit"


        'ZugangWaehlenForm
        lang_ZugangWaehlenForm_label_name_Name = "Zvolte prosím přístup"
        ' Same word as the continue button of the order-proposal save group, held in a separate
        ' variable.
        lang_ZugangWaehlenForm_label_name_Weiter = "Další"
        'ZugangWaehlenForm Zugangstabelle
        lang_ZugangWaehlenForm_Column_name_Name = "Jméno"
        lang_ZugangWaehlenForm_Column_name_Kundennummer = "Číslo zákazníka"


        'SortimenteAnzeigenForm
        lang_SortimenteAnzeigenForm_label_name_Name = "Přehled sortimentu"
        lang_SortimenteAnzeigenForm_label_name_SortimenteAktualisieren = "Aktualizovat sortiment"
        ' Button captions here are full sentences describing an action on the whole assortment.
        ' Each is independent of the similar start form captions.
        lang_SortimenteAnzeigenForm_label_name_SortimentDruckenBarcode = "Vybraný sortiment tisknout jako seznam čárových kódů"
        lang_SortimenteAnzeigenForm_label_name_AlleArtikelInArtikelDBLaden = "Všechny položky ze sortimentu kopírovat do databanky položek"
        lang_SortimenteAnzeigenForm_label_name_AlleArtikelInSammelkorbLaden = "Všechny položky ze sortimentu kopírovat do nákupního koše"
        'SortimenteAnzeigenForm Tabelle
        lang_SortimenteAnzeigenForm_label_Column_Name = "Jméno"
        lang_SortimenteAnzeigenForm_label_Column_Sortimentsnummer = "Číslo sortimentu"
        lang_SortimenteAnzeigenForm_label_Column_Artikelbezeichnung = "Označení položky"
        lang_SortimenteAnzeigenForm_label_Column_BELSAROArtikelnummer = "BELSARO číslo položky"
        lang_SortimenteAnzeigenForm_label_Column_Verpackungseinheit = "Balící jednotka"
        lang_SortimenteAnzeigenForm_label_Column_Mengeneinheit = "Množstevní jednotka"
        lang_SortimenteAnzeigenForm_label_Column_ProduzentenArtikelnummer = "Výrobní číslo položky"
        lang_SortimenteAnzeigenForm_label_Column_KZ = "KZ"


        'WaitSortimentLadenForm
        lang_WaitSortimentLadenForm_label_name_Aktualisieren = "Sortiment je aktualizován"
        lang_WaitSortimentLadenForm_label_name_Abbrechen = "Přerušit"

        'Startform
        lang_startform_grpBox_name_auftrag = "Zakázka"
        lang_startform_grpBox_name_kundenArtikeldatenbank = "Databanka položek zákazníka"
        lang_startform_grpBox_name_kopfdaten = "Hlavní data"
        lang_startform_grpBox_name_lieferanschrift = "Adresa dodání"
        lang_startform_grpBox_name_sammelkorb = "Nákupní koš"
        ' The literal ends with a space after the word Version, so a number appended directly is
        ' separated from it. Dropping the space would fuse the word and the number.
        lang_startform_titel = "lorvinix easyScan Version "
        lang_startform_label_name_kommission = "číslo/jméno objednávky"
        lang_startform_label_name_wunschliefertermin = "Požadovaný dodací termín"
        lang_startform_label_name_interneAuftragsbemerkung = "interní poznámky k zakázce"
        lang_startform_label_name_teillieferungErlaubt = "Částečná dodávka dovolena"
        ' Each of these address labels carries a trailing colon in its value, while the group-box
        ' captions above do not.
        lang_startform_label_name_name = "Jméno:"
        lang_startform_label_name_name2 = "Jméno 2:"
        lang_startform_label_name_strasseNr = "Ulice číslo:"
        lang_startform_label_name_plzOrt = "PSČ / Město:"
        lang_startform_label_name_land = "Země:"
        lang_startform_label_name_nameTelefonnummer = "Jméno / tel.č.:"
        lang_startform_label_name_belsaroTour = "BELSARO rozvoz"
        lang_startform_label_name_paketdienst = "Přepravní služba"
        lang_startform_label_name_lieferanschriftwaehlen = "Vyberte adresu dodání"
        'Buttons
        lang_startform_button_name_artikelHinzufuegen = "Přidat položku"
        lang_startform_button_name_gespeicherteArtikeldatenUndListen = "Uložená data položek a seznamy položek"
        lang_startform_button_name_belsaroSortimenteAnzeigen = "Zobrazit sortiment"
        lang_startform_button_name_bausatzfinder = "Vyhledávač sestav"
        lang_startform_button_name_bestellvorschlaegeAnzeigenUndLaden = "Zobrazit návrhy objednávek a nahrát"
        lang_startform_button_name_uebermittelteAuftraegeAnzeigen = "Zobrazit přenesené zakázky"
        lang_startform_button_name_einstellungen = "Nastavení"
        lang_startform_button_name_kostenstellenLieferadressenAktualisieren = "Aktualizuji obch.střediska / adresy dodání"
        lang_startform_button_name_bht300Einstellungen = "Nastavení skeneru BHT 300"
        lang_startform_button_name_belsaroZugangsdaten = "BELSARO přístupová data"
        lang_startform_button_name_einstellungenUntermenue = "Nastavení"
        lang_startform_button_name_programmupdate = "Aktualizace programu"
        lang_startform_button_name_belsaroKundenportal = "BELSARO zákaznický portál"
        lang_startform_button_name_sammelkorbFunktionen = "Funkce nákupního koše"
        lang_startform_button_name_sammelkorbAlsAuftragZurBelsaroUebermitteln = "Přenést nákupní koš k BELSARO jako zakázku"
        lang_startform_button_name_sammelkorbAlsAuftragZurBelsaroUebermittelnUndDrucken = "Přenést nákupní koš k BELSARO jako zakázku a vytisknout"
        lang_startform_button_name_preisLiefermengePruefen = "Ověřit ceny a množství k dodání"
        lang_startform_button_name_AufschlagrechnerFuerPreisspalte = "Kalkulátor přirážky pro sloupec cen"
        lang_startform_button_name_SammelkorbAlsBestellvorschlagSpeichern = "Nákupní koš uložit jako návrh objednávky"
        lang_startform_button_name_SammelkorbAlsBestellvorschlagSpeichern_standardAlsBestellvorschlagSpeichern = "Standard uložit jako návrh objednávky"
        lang_startform_button_name_SammelkorbAlsBestellvorschlagSpeichern_onlineAlsBelsaro24BestellvoschlagSpeichern = "Online uložit jako návrh objednávky BELSARO24"
        lang_startform_button_name_SammelkorbDrucken = "Vytisknout nákupní koš"
        ' Each menu entry's variable extends its parent's name, e.g. SammelkorbDrucken, then
        ' SammelkorbDrucken_etiketten, then SammelkorbDrucken_etiketten_belsaroGross. New entries
        ' follow the same pattern so they can be found under their parent.
        lang_startform_button_name_SammelkorbDrucken_liste = "Seznam"
        lang_startform_button_name_SammelkorbDrucken_barcodeliste = "Seznam čárových kódù"
        lang_startform_button_name_SammelkorbDrucken_katalogseite = "Strana katalogu"
        lang_startform_button_name_SammelkorbDrucken_etiketten = "Etikety"
        ' The sizes in these label captions are part of the displayed text only. Nothing in this
        ' routine reads them as measurements, so rewording them changes no label dimension.
        lang_startform_button_name_SammelkorbDrucken_etiketten_vbhstandard = "BELSARO standard 105 x 25"
        lang_startform_button_name_SammelkorbDrucken_etiketten_vbhstandardMitPreis = "BELSARO standard 105 x 25 s cenou"
        lang_startform_button_name_SammelkorbDrucken_etiketten_belsaroGross = "BELSARO etiketa 105 x 35"
        ' The empty-basket caption sits at the same menu level as print, not as a print sub-entry,
        ' as its variable name shows.
        lang_startform_button_name_SammelkorbLoeschen = "Vysypat nákupní koš"
        lang_startform_button_name_SammelkorbAlsauftragUebermittelnSchnellButton = "Nákupní koš přenést jako zakázku"
        'Sammelkorb-Tabelle
        lang_startform_sammelkorb_column_name_bestMenge = "Obj.množství"
        lang_startform_sammelkorb_column_name_liefMenge = "Dod.množství"
        lang_startform_sammelkorb_column_name_bezeichnung = "Označení"
        lang_startform_sammelkorb_column_name_preis = "Cena"
        lang_startform_sammelkorb_column_name_preisdimension = "Cenová dimenze"
        lang_startform_sammelkorb_column_name_belsaroInformation = "BELSARO Info"
        lang_startform_sammelkorb_column_name_belsaroArtikelnummer = "BELSARO číslo položky"
        lang_startform_sammelkorb_column_name_produzentenartikelnummer = "výr.č.pol."
        lang_startform_sammelkorb_column_name_mengeneinheit = "Množstevní jednotka"
        'Kundenartikeldatenbank-Tabelle
        lang_startform_kundenArtikeldatenbank_column_name_artikelbild = "Obrázek položky"
        lang_startform_kundenArtikeldatenbank_column_name_bezeichnung = "Označení"
        lang_startform_kundenArtikeldatenbank_column_name_belsaroArtikelnummer = "BELSARO číslo položky"
        lang_startform_kundenArtikeldatenbank_column_name_vpe = "Bal.jedn."
        lang_startform_kundenArtikeldatenbank_column_name_mengeneinheit = "Množstevní jednotka"
        lang_startform_kundenArtikeldatenbank_column_name_ean = "EAN"
        lang_startform_kundenArtikeldatenbank_column_name_produzentenartikelnummer = "výr.č.pol."
        lang_startform_kundenArtikeldatenbank_column_name_lagerort = "Místo skladu"
        lang_startform_kundenArtikeldatenbank_column_name_min = "MIN"
        lang_startform_kundenArtikeldatenbank_column_name_max = "MAX"
        lang_startform_kundenArtikeldatenbank_column_name_richtmenge = "Směrné množství"
        lang_startform_kundenArtikeldatenbank_column_name_artikelkennzeichen = "KZ"

        'Drucken-Sub
        lang_Drucken_Menge = "Množství"
        lang_Drucken_Artikelnummer = "Číslo položky"
        lang_Drucken_Bezeichnung = "Označení"
        lang_Drucken_Preis = "Cena"
        lang_Drucken_Preiseinheit = "Jednotková cena"
        lang_Drucken_titel = "LORVINIX easyScan"
        ' Strana ends with a space and the next value has spaces on both sides. Joining Strana, 2,
        ' od and 5 in that order therefore yields Strana 2 od 5 without any added spacing.
        lang_Drucken_seite = "Strana "
        lang_Drucken_von = " od "
        lang_Drucken_Barcode = "Čárový kód"
        ' Unlike the matching display captions, such as the catalog page entry in the print menu,
        ' these four values contain no spaces or accented letters. Some of them are joined words.
        lang_Drucken_Dateiname_Artikelliste = "Seznam"
        lang_Drucken_Dateiname_Barcodeliste = "Seznamkodu"
        lang_Drucken_Dateiname_Katalog = "Stranacatalogu"
        lang_Drucken_Dateiname_Etiketten = "Etikety"

        'Dialoge
        lang_Dialoge_SpeichernUnter = "Data uložit jako"

        ' artikelHinzufuegenForm
        lang_artikelHinzufuegenForm_label_name_artikelnummer = "Číslo položky"
        lang_artikelHinzufuegenForm_label_name_artikelAuswahlbox = "Výběrový seznam položek"
        lang_artikelHinzufuegenForm_label_name_belsaroArtikelnummer = "BELSARO číslo položky"
        lang_artikelHinzufuegenForm_label_name_produzentenArtikelnummer = "výrobní číslo položky"
        lang_artikelHinzufuegenForm_label_name_verpackungseinheit = "Balící jednotka"
        lang_artikelHinzufuegenForm_label_name_bestellmenge = "Objednané množství"
        lang_artikelHinzufuegenForm_button_name_suchen = "Vyhledat"
        lang_artikelHinzufuegenForm_button_name_hinzufuegen = "Přidat"

        'ArtikelImportConfigForm
        lang_ArtikelImportConfig_FormUeberschrift = "Import zboží"
        lang_ArtikelImportConfig_Label_Gespeicherte_Einstellungen = "Uložená nastavení"
        ' The import-config labels ending in a colon are those placed before an input field; the
        ' database and file field captions have none.
        lang_ArtikelImportConfig_Label_Datei_Zeichencodierung = "Soubor kodování znaků:"
        lang_ArtikelImportConfig_Label_Trennzeichen = "Oddělovač:"
        lang_ArtikelImportConfig_Radiobutton_Artikeldatenbank = "Databanka zboží"
        lang_ArtikelImportConfig_Radiobutton_Sammelkorb = "Nákupní koš"
        lang_ArtikelImportConfig_Label_Datenbankfelder = "Pole databanky"
        lang_ArtikelImportConfig_Label_Dateifelder = "Datové pole"
        lang_ArtikelImportConfig_Label_Zusammenfuehrungen = "Spojení"
        ' Starts in lowercase, unlike the other buttons of this form, and is used exactly as
        ' written.
        lang_ArtikelImportConfig_Button_Zusammenfuehren = "spojit"
        lang_ArtikelImportConfig_Button_DatenimportSpeichern = "Uložit import dat"
        lang_ArtikelImportConfig_Button_DatenimportStarten = "Odstartovat import dat"
        lang_ArtikelImportConfig_Button_DateiWaehlen = "Vybrat soubor(data)"

        'Sonstige Texte
        lang_ArtikelImportConfig_Texte_DateiWaehlen = "Vybrat soubor(data)"
        lang_ArtikelImportConfig_Texte_nichtAlleArtikel = "Není možné importovat všechny položky!"
        ' Two sentences in one value, with no space after the first period. The text is used as
        ' set.
        lang_ArtikelImportConfig_Texte_GebenSieEinenNamenEin = "Zadejte jméno.Speciální znaky nejsou povoleny."
        lang_ArtikelImportConfig_Texte_Einstellungsname = "Nastavení názvu"
        lang_ArtikelImportConfig_Texte_EinstellungWirklichLoeschen = "Chcete skutečně vymazat nastavení?"
        lang_ArtikelImportConfig_Texte_Datenbankfeld = "Pole databanky"
        lang_ArtikelImportConfig_Texte_Dateifeld = "Datové pole"
        lang_ArtikelImportConfig_Texte_Auftragsart = "Druh zakázky"
        ' Though it sits under the import-config texts, this variable's startform prefix is what
        ' ties it to its use; the heading comment does not.
        lang_startform_button_name_Import = "Importovat data"
        ' The value names a third-party list and a data service in parentheses. It is plain text,
        ' and neither the parentheses nor the hyphen needs escaping in a Visual Basic literal.
        lang_startform_button_name_Import_KlaesZubehoer = "Seznam příslušenství Klaes Z10(hoffmann-datový servis)"

        'Öffnen Dialog
        lang_startform_OpenDialog_name_Import_KlaesZubehoer = "Zvolit Klaes data příslušenství"

        'programmeinstellungenForm
        lang_programmeinstellungenForm_groupBox_name_weitereEinstellungen = "Další nastavení"
        lang_programmeinstellungenForm_checkbox_Pseudo_zulassen = "Přidat náhradní položku"

        'Sonstige TextMessages
        lang_bausaetze_msgbox_es_gibt_neue_Bausaetze = "Sestavy nejsou aktuální. Stiskněte prosím tlačítko aktualizovat sestavy!"
        lang_startform_Artikelimport_in_Kundenartikeldatenbank = "Konfigurátor importu zboží"
        lang_startform_csv_Datei = "CSV Data"
        lang_startform_Artikelimport_Voreingestellte_Importe = "Přednastavené importy"

        'Startform Datagrid KundenArtikeldaten
        lang_startform_kundenArtikeldatenbank_column_name_LiefArtNr = "výrob.č.mat."
        lang_startform_kundenArtikeldatenbank_column_name_Beschreibung = "Popis"
        lang_startform_kundenArtikeldatenbank_column_name_EigenArtNr = "vlastní číslo zboží"
        lang_startform_kundenArtikeldatenbank_column_name_Kennzeichen = "KZ"

        'Button für Image vorschau im Startform
        lang_artikelbildanzeigen_drucken = "otisknout"

        ' Lowercase and a different variable from the OK button text of the quantity-entry group,
        ' so each can be worded on its own.
        lang_bausatzfinder_msgbox_inhalt_erfolgsmeldung_Artikeluebernahme = "ok"

        ' Placed after the other print values, but as a plain assignment it has the same effect as
        ' if it sat with the rest of the lang_Drucken_ group.
        lang_Drucken_ProduzentenArtikelnummer = "výrobní číslo položky"

    End Sub


End Module
