Partial Module languageModule
    ''' <summary>
    ''' Replaces the shared text variables of languageModule with English values. It is Private, so
    ''' only code inside languageModule, in any of its partial files, can call it. Any variable not
    ''' assigned here keeps whatever value it held before the call, so each new text variable needs
    ''' its own line in this Sub as well. Strings are assigned by reference and never change in
    ''' place, so a control whose Text was already set from an earlier value keeps showing that
    ''' value after this runs.
    ''' </summary>
    Private Sub englisch()

        ' nachfolgende Klassen mit den Variablen aus dem deutschen Stammmodul überschneiben
        lang_messages_KeinBenutzerGewaehlt = "No User selected!"
        ' Every line in this Sub sets a different variable, so lines can be moved or regrouped
        ' without changing the result. The name on the left must match its declaration exactly;
        ' with Option Explicit On, a misspelt name is an undeclared variable and will not compile.
        lang_messages_ArtikelHinzugefuegt = "Article added!"
        ' This value and lang_messages_AlleArtikelInDBKopieren below are separate variables, so
        ' one can act as a short caption and the other as the longer explanation. Neither holds a
        ' placeholder, so any count or name shown with them has to be joined on by whoever reads
        ' the variable.
        lang_messages_ArtikelDatenbankKopieren = "Add article to database"
        ' The whole sentence is one literal with no line break inside it. How it wraps depends
        ' entirely on the control or message box that shows it, not on anything in this Sub.
        lang_messages_AlleArtikelInDBKopieren = "All articles from the assortment will be added to the database. This step may take some time, depending on the quantity of articles"
        lang_messages_BitteZugangsdatenPruefen = "Please check user data!"
        lang_messages_BitteLogoWaehlen = "Please choose a logo"
        lang_messages_BitteDenStammordnerWaehlen = "Please choose the main directory"
        lang_messages_ErstEinenNamenEingeben = "Please enter a name first!"
        lang_messages_BestellvorschlagKonnteNichtGeladenWerden = "Order proposal could not be loaded!"
        ' lang_messages_EineGueltigeMengeEingeben and lang_messages_BitteRichtigeMengeEingeben
        ' carry almost the same English wording but are different variables. Rewording one leaves
        ' the other unchanged, so both need editing if the two messages should stay alike.
        lang_messages_EineGueltigeMengeEingeben = "Please enter valid quantity!"
        lang_messages_BitteEingabePruefenAlleFelderMuessenGefuelltSein = "Please check input! All fields must be filled in."
        lang_messages_ScannerdatenGehenVerloren = "Scanned data will be lost!"
        lang_messages_BitteRichtigeMengeEingeben = "Please enter correct quantity!"
        lang_messages_WennSieAbbrechenWirdKeinArtikelUebernommen = "If you cancel none of the articles will be added!"
        ' Each Cancel text has its own variable, so changing this one leaves the Cancel texts of
        ' the other forms as they are.
        lang_messages_Abbruch = "Cancel"
        ' The text asks the user to pick one of several articles. The column captions of
        ' lang_artikelMehrfachauswahlForm, set a little further down, name the fields the user
        ' compares, so the two groups read best when edited together.
        lang_messages_ArtikelMehrfachAuswahl = "Various articles are assigned to the scanned article number. Please select the correct one."
        lang_messages_ArtikelnummerNichtGefunden = "Article number not found"
        ' The text ends in a question and names no buttons. The choice the user sees therefore
        ' comes from wherever the message is shown, and only the wording is set here.
        lang_messages_ArtikelnummerInbekanntMoechtenSieDenArtikelDennochHinzufuegen = "Article number unknown! Do you want to add the article anyway?"
        lang_messages_AuftragErfolgreichAlsOfflineWarenkorbGespeichert = "Order successfully stored as offline basket!"
        lang_messages_BestellvorschlagKonnteNichtGeloeschtWerden = "Order proposal could not be deleted!"
        ' The value ends in a colon and a space, so text joined straight after it starts one space
        ' past the colon instead of touching it.
        lang_messages_FolgendeArtikelKonntenNicht = "Following articles could not be transmitted: "
        lang_messages_SammelkorbPruefen = "Please check basket! Input data error"
        lang_messages_KommissionEingeben = "Please enter an order number!"
        lang_messages_KeineArtikelVorhanden = "No articles available!"
        lang_messages_LieferadressePruefen = "Please check shipping address!"
        lang_messages_AuftragErfolgreichUebermittelt = "Order successfully transmitted!"
        ' The trailing ": " separates this label from any amount or text joined onto its end.
        lang_messages_Gesamtwert = "Total value: "
        ' Unlike lang_messages_Gesamtwert, this value has no trailing ": ". Anything joined
        ' straight after it would touch the last letter, so it suits places where it stands alone
        ' as a caption.
        lang_messages_GesamtAuftragswert = "Total order value"
        lang_messages_ErsteLieferadresseGewaehlt = "First shipping address will be used as standard address"
        lang_messages_SieHabenEinenZuschnittartikelGewaehlt = "You have chosen an article which can be cut!"
        lang_messages_MochtenSieDenArtikelZuschneidenLassen = "Do you want the article to be cut?"
        lang_messages_keineArtikelHinzufuegenDatenWerdenVerarbeitet = "It is not possible to add any articles! Data is being processed now."

        ' The four lang_artikelMehrfachauswahlForm captions are kept short because each names one
        ' field. "EAN" is the usual short name of the European Article Number barcode standard and
        ' is left in that form.
        lang_artikelMehrfachauswahlForm_label_name_artikelbezeichnung = "Article description"
        lang_artikelMehrfachauswahlForm_label_name_belsaroArtikelnummer = "BELSARO Article No."
        lang_artikelMehrfachauswahlForm_label_name_produzentenArtikelnummer = "MPN"
        lang_artikelMehrfachauswahlForm_label_name_ean = "EAN"

        ' These button texts are full phrases, while the grid column captions below are one or two
        ' words. A longer replacement text may need more room on the button than the current one.
        lang_BHT300ArtikelAnzeigeForm_button_name_speichern = "Save article list as order proposal"
        lang_BHT300ArtikelAnzeigeForm_button_name_hinzufuegen = "Add article list to basket"
        lang_BHT300ArtikelAnzeigeForm_datagrid_column_name_Bezeichnung = "Description"
        lang_BHT300ArtikelAnzeigeForm_datagrid_column_name_Artikelnummer = "Article No."
        lang_BHT300ArtikelAnzeigeForm_datagrid_column_name_VPE = "Packaging Unit"
        lang_BHT300ArtikelAnzeigeForm_datagrid_column_name_Mengeneinheit = "Unit of measure"
        lang_BHT300ArtikelAnzeigeForm_datagrid_column_name_Bestellmenge = "Order quantity"

        ' Both lang_MengeneingabeForm labels end in a colon, so the form shows the colon without
        ' adding one. The similar labels of lang_artikelHinzufuegenForm, such as "Packaging unit",
        ' carry none.
        lang_MengeneingabeForm_label_name_Verpackungseinheit = "Packaging unit:"
        lang_MengeneingabeForm_label_name_Bestellmenge = "Order quantity:"
        ' "OK" is still assigned here even if it reads the same in another language. A variable
        ' left out of this Sub keeps whatever value it held before, not a value chosen for
        ' English.
        lang_MengeneingabeForm_label_button_ok = "OK"
        ' This "Cancel" is one of several such texts, each in its own variable for its own form.
        ' Editing it changes only the button of lang_MengeneingabeForm.
        lang_MengeneingabeForm_label_button_abbrechen = "Cancel"

        lang_PseudoartikelEingabeForm_label_name_ArtikelHinzufuegen = "Add article"
        lang_PseudoartikelEingabeForm_label_name_Artikelnummer = "Article No."
        lang_PseudoartikelEingabeForm_label_name_Artikelbeschreibung = "Article description"
        lang_PseudoartikelEingabeForm_label_name_Menge = "Quantity"
        lang_PseudoartikelEingabeForm_button_name_hinzufuegen = "Add"
        lang_PseudoartikelEingabeForm_button_name_abbrechen = "Cancel"

        lang_ScannerArtikeldatenWerdenVerarbeitetForm_label_name_ScannerdatenWerdenVerarbeitet = "Scanner data is being processed. Please wait!"
        lang_ScannerArtikeldatenWerdenVerarbeitetForm_button_name_Abbrechen = "Cancel"

        ' This label is the form's heading. The other lang_bausatzfinderForm values split into
        ' labels, buttons and grid columns, and that split follows the parts of the variable
        ' names.
        lang_bausatzfinderForm_label_name_lorvinixBausatzfinder = "Lorvinix assembly kit finder"
        lang_bausatzfinderForm_label_name_bausatzdateien = "Assembly kit files"
        lang_bausatzfinderForm_label_name_artikelgruppen = "Material group"
        lang_bausatzfinderForm_label_name_artikel = "Article"
        lang_bausatzfinderForm_label_name_metadaten = "Metadata"
        lang_bausatzfinderForm_button_name_bausaetzeAktualisieren = "Update assembly kits"
        lang_bausatzfinderForm_button_name_alleAusgewaehltenArtikelInDenSammelkorbUebernehmen = "Add all articles to basket"
        lang_bausatzfinderForm_datagrid_column_name_verfuegbareBausatzdateien = "Available assembly kit files"
        lang_bausatzfinderForm_datagrid_column_name_artikelnummer = "Article No."
        lang_bausatzfinderForm_datagrid_column_name_bezeichung = "Description"
        lang_bausatzfinderForm_datagrid_column_name_menge = "Quantity"
        lang_bausatzfinderForm_datagrid_column_name_produzentenartikelnummer = "MPN"
        ' lang_bausatzfinderForm_datagrid_column_name_bezeichung and this variable both hold
        ' "Description", but one belongs to the article grid and this one to the metadata grid.
        ' That lets the two captions change independently.
        lang_bausatzfinderForm_datagrid_column_name_bezeichungMetaDaten = "Description"
        lang_bausatzfinderForm_datagrid_column_name_wertMetaDaten = "Value"

        lang_UebermittelteAuftraegeAnzeigenForm_label_name_auftraege = "Orders"
        ' "Items" is assigned to both this label and
        ' lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_positionen. Changing one
        ' leaves the other showing the old wording.
        lang_UebermittelteAuftraegeAnzeigenForm_label_name_position = "Items"
        lang_UebermittelteAuftraegeAnzeigenForm_button_name_auftragInSammelkorbLaden = "Add order to basket"
        lang_UebermittelteAuftraegeAnzeigenForm_button_name_auftragAusListeLoeschen = "Delete order from list"
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_kommission = "Order No."
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_datum = "Date"
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_information = "Information"
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_positionen = "Items"
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_bezeichnung = "Description"
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_artikelnummer = "Article No."
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_menge = "Quantity"
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_GelieferteMenge = "Gelieferte Menge"

        lang_bestellvorschlagForm_button_name_onlineScanBestellvorschlaegeLaden = "Load online order proposals"
        lang_bestellvorschlagForm_button_name_bestellvorschlaegeLoeschen = "Delete order proposals"
        lang_bestellvorschlagForm_button_name_ladenUndLoeschen = "Load and delete"
        lang_bestellvorschlagForm_button_name_nurLaden = "Load only"
        lang_bestellvorschlagForm_datagrid_column_name_name = "Name"
        ' Only the column caption is set here. How the creation date in the cells is written is
        ' not decided by this value.
        lang_bestellvorschlagForm_datagrid_column_name_erstellungsdatum = "Creation date"
        lang_bestellvorschlagForm_datagrid_column_name_anzahlDerPositionen = "Item quantity"
        lang_bestellvorschlagForm_datagrid_column_name_Dateipfad = "File path"

        lang_BestellvorschlagSpeichernForm_label_name_NameBestellvorschlag = "Name for order proposal"
        lang_BestellvorschlagSpeichernForm_button_name_abbrechen = "Cancel"
        lang_BestellvorschlagSpeichernForm_button_name_weiter = "Continue"

        lang_bht300einstellungenForm_label_name_name = "BHT300 Settings"
        lang_bht300einstellungenForm_label_name_comportWaehlen = "Select ComPort"
        lang_bht300einstellungenForm_label_name_weitereEinstellungen = "More Settings"
        lang_bht300einstellungenForm_label_name_scannersystemAnAus = "Scan system on/off"
        ' The text only describes the checkbox. Changing it changes what the user reads, not what
        ' the setting does.
        lang_bht300einstellungenForm_label_name_scanmengeMitVerpackungseinheitMultiplizieren = "Multiply scanned quantity by packaging unit"
        lang_bht300einstellungenForm_button_name_speichern = "Save"

        lang_programmeinstellungenForm_groupBox_name_pfadEinstellungen = "Path settings"
        lang_programmeinstellungenForm_groupBox_name_logoEinstellungen = "Logo settings"
        lang_programmeinstellungenForm_groupBox_name_proxy = "Proxy"
        lang_programmeinstellungenForm_groupBox_name_proxyEinstellungen = "Settings"
        lang_programmeinstellungenForm_groupBox_name_benutzerdaten = "User data"
        lang_programmeinstellungenForm_label_name_hauptpfad = "Main path"
        lang_programmeinstellungenForm_label_name_logoAnAus = "Logo on/off"
        lang_programmeinstellungenForm_label_name_proxyAnAus = "Proxy on/off"
        lang_programmeinstellungenForm_label_name_proxyAdresse = "Proxy address"
        lang_programmeinstellungenForm_label_name_port = "Port"
        lang_programmeinstellungenForm_label_name_benutzerAnAus = "User on/off"
        lang_programmeinstellungenForm_label_name_benutzername = "User name"
        ' This is just the caption beside the password field. No password or other user data is
        ' held in any variable this Sub assigns.
        lang_programmeinstellungenForm_label_name_passwort = "Password"
        lang_programmeinstellungenForm_label_name_domaen = "Domain"
        lang_programmeinstellungenForm_button_name_logoWaehlen = "Choose logo"
        lang_programmeinstellungenForm_button_name_speichern = "Save"
        ' This identifier contains a non-ASCII letter, so the source file must be saved in an
        ' encoding that keeps it. Otherwise the name here no longer matches its declaration.
        lang_programmeinstellungenForm_label_name_EinstellungenAusInternetExplorerÜbernehmen = "Use Internet Explorer settings"


        lang_LieferanschriftWaehlenForm_label_name_Waehlen = "Select"
        ' This caption is a full sentence, while
        ' lang_LieferanschriftWaehlenForm_label_name_Waehlen is one word. The longer text may need
        ' more width than a short label.
        lang_LieferanschriftWaehlenForm_label_name_WaehlenUndAlsStandardSpeichern = "Choose shipping address and save it as default address"


        lang_belsaroZugangsverwaltungForm_label_name_belsaroZugangsverwaltung = "BELSARO user profile management"
        lang_belsaroZugangsverwaltungForm_label_name_name = "Name:"
        lang_belsaroZugangsverwaltungForm_label_name_benutzername = "User name:"
        lang_belsaroZugangsverwaltungForm_label_name_vbhkundennummer = "BELSARO Customer No.:"
        lang_belsaroZugangsverwaltungForm_label_name_passwort = "Password:"
        lang_belsaroZugangsverwaltungForm_groupbox_name_zugangHinzufuegen = "Add user profile"
        lang_belsaroZugangsverwaltungForm_button_name_markiertenZugangloeschen = "Delete selected user profile"
        lang_belsaroZugangsverwaltungForm_button_name_hinzufuegen = "Add"
        lang_belsaroZugangsverwaltungForm_datagrid_column_name_name = "Name"
        lang_belsaroZugangsverwaltungForm_datagrid_column_name_kundennummer = "Customer No."
        lang_belsaroZugangsverwaltungForm_datagrid_column_name_benutzername = "User name"


        ' The "/" is an ordinary character inside the literal and needs no escaping. In a VB
        ' string literal only a double quote has to be doubled.
        lang_WaitForm_label_name_KstWerdenGeladen = "Cost centres / shipping addresses are being updated, please wait"
        lang_WaitForm_label_name_Abbrechen = "Cancel"


        lang_ZugangWaehlenForm_label_name_Name = "Please select user profile"
        lang_ZugangWaehlenForm_label_name_Weiter = "Continue"
        lang_ZugangWaehlenForm_Column_name_Name = "Name"
        lang_ZugangWaehlenForm_Column_name_Kundennummer = "Customer No."

        lang_SortimenteAnzeigenForm_label_name_Name = "Assortments overview"
        lang_SortimenteAnzeigenForm_label_name_SortimenteAktualisieren = "Update assortments"
        lang_SortimenteAnzeigenForm_label_name_SortimentDruckenBarcode = "Print selected assortment as scanlist"
        lang_SortimenteAnzeigenForm_label_name_AlleArtikelInArtikelDBLaden = "Copy all articles of assortment to the article database"
        lang_SortimenteAnzeigenForm_label_name_AlleArtikelInSammelkorbLaden = "Copy all articles of assortment to basket"
        lang_SortimenteAnzeigenForm_label_Column_Name = "Name"
        lang_SortimenteAnzeigenForm_label_Column_Sortimentsnummer = "Assortment No."
        lang_SortimenteAnzeigenForm_label_Column_Artikelbezeichnung = "Material description"
        lang_SortimenteAnzeigenForm_label_Column_BELSAROArtikelnummer = "BELSARO Article No."
        lang_SortimenteAnzeigenForm_label_Column_Verpackungseinheit = "Packaging unit"
        lang_SortimenteAnzeigenForm_label_Column_Mengeneinheit = "Unit of measure"
        lang_SortimenteAnzeigenForm_label_Column_ProduzentenArtikelnummer = "MPN"
        ' "Article indicator" is also assigned to
        ' lang_startform_kundenArtikeldatenbank_column_name_artikelindicator, while
        ' lang_startform_kundenArtikeldatenbank_column_name_Kennzeichen near the end of the Sub
        ' holds "KZ". Each grid takes its caption from its own variable.
        lang_SortimenteAnzeigenForm_label_Column_KZ = "Article indicator"


        lang_WaitSortimentLadenForm_label_name_Aktualisieren = "Assortments are being updated"
        lang_WaitSortimentLadenForm_label_name_Abbrechen = "Cancel"

        ' The lang_startform_grpBox values caption group boxes, while the later
        ' lang_startform_label and lang_startform_button values caption the controls inside them.
        ' The names group them this way, but the order of these lines has no effect.
        lang_startform_grpBox_name_auftrag = "Order"
        lang_startform_grpBox_name_kundenArtikeldatenbank = "Customer article database"
        lang_startform_grpBox_name_kopfdaten = "Header data"
        lang_startform_grpBox_name_lieferanschrift = "Shipping address"
        lang_startform_grpBox_name_sammelkorb = "Basket"
        ' The trailing space belongs to the value, so text joined straight onto its end is kept
        ' apart from the word "Version".
        lang_startform_titel = "lorvinix easyScan Version "
        lang_startform_label_name_kommission = "Order No."
        lang_startform_label_name_wunschliefertermin = "Requested delivery date"
        lang_startform_label_name_interneAuftragsbemerkung = "Internal order note"
        lang_startform_label_name_teillieferungErlaubt = "Partial shipment allowed"
        lang_startform_label_name_name = "Name:"
        ' The colon is part of each value, as in "Name:" and "ZIP / Location:". A caller that adds
        ' its own colon would show two.
        lang_startform_label_name_name2 = "Name2:"
        lang_startform_label_name_strasseNr = "Street & House No."
        lang_startform_label_name_plzOrt = "ZIP / Location:"
        lang_startform_label_name_land = "Country:"
        lang_startform_label_name_nameTelefonnummer = "Name / Phone No.:"
        lang_startform_label_name_belsaroTour = "BELSARO Tour"
        lang_startform_label_name_paketdienst = "Parcel service"
        lang_startform_label_name_lieferanschriftwaehlen = "Select shipping address"
        lang_startform_button_name_artikelHinzufuegen = "Add article"
        lang_startform_button_name_gespeicherteArtikeldatenUndListen = "Stored article data & lists"
        lang_startform_button_name_belsaroSortimenteAnzeigen = "Assortments"
        lang_startform_button_name_bausatzfinder = "Assembly kit finder"
        lang_startform_button_name_bestellvorschlaegeAnzeigenUndLaden = "Order proposals"
        lang_startform_button_name_uebermittelteAuftraegeAnzeigen = "Transmitted orders"

        ' lang_startform_button_name_einstellungen and
        ' lang_startform_button_name_einstellungenUntermenue both hold "Settings" but are
        ' separate. The menu button and its submenu entry can therefore be given different
        ' wording.
        lang_startform_button_name_einstellungen = "Settings"
        lang_startform_button_name_kostenstellenLieferadressenAktualisieren = "Update cost centres / shipping addresses"
        lang_startform_button_name_bht300Einstellungen = "BHT 300 scanner settings"
        lang_startform_button_name_belsaroZugangsdaten = "BELSARO user profile data"
        lang_startform_button_name_einstellungenUntermenue = "Settings"
        lang_startform_button_name_programmupdate = "Software update"
        lang_startform_button_name_belsaroKundenportal = "BELSARO customer portal"


        lang_startform_button_name_sammelkorbFunktionen = "Basket functions"
        lang_startform_button_name_sammelkorbAlsAuftragZurBelsaroUebermitteln = "Send basket as purchase order to BELSARO"
        lang_startform_button_name_sammelkorbAlsAuftragZurBelsaroUebermittelnUndDrucken = "Print basket and send as purchase order to BELSARO"
        lang_startform_button_name_preisLiefermengePruefen = "Check price and delivery quantity"
        lang_startform_button_name_AufschlagrechnerFuerPreisspalte = "Surcharge calculator for price column"
        lang_startform_button_name_SammelkorbAlsBestellvorschlagSpeichern = "Save basket as order proposal"
        ' The variable names nest under
        ' lang_startform_button_name_SammelkorbAlsBestellvorschlagSpeichern, which shows these two
        ' as entries beneath that button. Their texts are still assigned on their own, and nothing
        ' here links them.
        lang_startform_button_name_SammelkorbAlsBestellvorschlagSpeichern_standardAlsBestellvorschlagSpeichern = "Save standard as order proposal"
        lang_startform_button_name_SammelkorbAlsBestellvorschlagSpeichern_onlineAlsBelsaro24BestellvoschlagSpeichern = "Save as BELSARO24 online order proposal"
        lang_startform_button_name_SammelkorbDrucken = "Print basket"
        ' These four values hang under lang_startform_button_name_SammelkorbDrucken by name, and
        ' the three label sizes below hang under
        ' lang_startform_button_name_SammelkorbDrucken_etiketten. That is the depth of the print
        ' menu as the names describe it.
        lang_startform_button_name_SammelkorbDrucken_liste = "List"
        lang_startform_button_name_SammelkorbDrucken_barcodeliste = "Scanlist"
        lang_startform_button_name_SammelkorbDrucken_katalogseite = "Catalogue page"
        lang_startform_button_name_SammelkorbDrucken_etiketten = "Labels"
        ' The sizes "105 x 25" and "105 x 35" are only characters in the display text. Nothing in
        ' this Sub reads them, so changing them renames the menu entry and nothing else.
        lang_startform_button_name_SammelkorbDrucken_etiketten_vbhstandard = "BELSARO Standard 105 x 25"
        lang_startform_button_name_SammelkorbDrucken_etiketten_vbhstandardMitPreis = "BELSARO Standard 105 x 25 with Price"
        lang_startform_button_name_SammelkorbDrucken_etiketten_belsaroGross = "BELSARO label 105 x 35"
        lang_startform_button_name_SammelkorbLoeschen = "Delete basket"
        lang_startform_button_name_SammelkorbAlsauftragUebermittelnSchnellButton = "Convert basket to purchase order"
        lang_startform_sammelkorb_column_name_bestMenge = "Order quantity"
        lang_startform_sammelkorb_column_name_liefMenge = "Delivery quantity"
        lang_startform_sammelkorb_column_name_bezeichnung = "Description"
        lang_startform_sammelkorb_column_name_preis = "Price"
        lang_startform_sammelkorb_column_name_preisdimension = "Price dimension"
        lang_startform_sammelkorb_column_name_belsaroInformation = "BELSARO info"
        lang_startform_sammelkorb_column_name_belsaroArtikelnummer = "BELSARO Article No."
        lang_startform_sammelkorb_column_name_produzentenartikelnummer = "MPN"
        lang_startform_sammelkorb_column_name_mengeneinheit = "Unit of Measure"

        lang_startform_kundenArtikeldatenbank_column_name_artikelbild = "Article image"
        lang_startform_kundenArtikeldatenbank_column_name_bezeichnung = "Description"
        lang_startform_kundenArtikeldatenbank_column_name_belsaroArtikelnummer = "BELSARO Article No."
        lang_startform_kundenArtikeldatenbank_column_name_vpe = "Packaging unit"
        lang_startform_kundenArtikeldatenbank_column_name_mengeneinheit = "Unit of measure"
        lang_startform_kundenArtikeldatenbank_column_name_ean = "EAN"
        lang_startform_kundenArtikeldatenbank_column_name_produzentenartikelnummer = "MPN"
        lang_startform_kundenArtikeldatenbank_column_name_lagerort = "Storage location"
        lang_startform_kundenArtikeldatenbank_column_name_min = "MIN"
        lang_startform_kundenArtikeldatenbank_column_name_max = "MAX"
        lang_startform_kundenArtikeldatenbank_column_name_richtmenge = "Indicative quantity"
        lang_startform_kundenArtikeldatenbank_column_name_artikelkennzeichen = "Article indicator"

        ' übersetzung Sammelkorb Druckoptionen
        lang_Drucken_Menge = "Quantity"
        lang_Drucken_Artikelnummer = "Article No."
        lang_Drucken_Bezeichnung = "Description"
        lang_Drucken_Preis = "Price"
        lang_Drucken_Preiseinheit = "Price unit"
        ' Unlike lang_startform_titel, this title has no trailing space. Text joined straight
        ' after it would touch the last letter.
        lang_Drucken_titel = "lorvinix easyScan"
        ' "Page " and " of " carry their own spaces. Joining "Page ", 2, " of ", 5 gives "Page 2
        ' of 5"; removing either space runs a number into the word next to it.
        lang_Drucken_seite = "Page "
        lang_Drucken_von = " of "
        lang_Drucken_Barcode = "Barcode"
        ' If these values are used to build file names, they must not contain characters Windows
        ' rejects in names, such as \ / : * ? " < > |.
        lang_Drucken_Dateiname_Artikelliste = "Itemlist"
        lang_Drucken_Dateiname_Barcodeliste = "Scanlist"
        lang_Drucken_Dateiname_Katalog = "Catalogue"
        lang_Drucken_Dateiname_Etiketten = "Labels"

        ' This is the caption text for a save dialog. It holds no file name or filter, only the
        ' wording shown to the user.
        lang_Dialoge_SpeichernUnter = "Save file as"


        lang_artikelHinzufuegenForm_label_name_artikelnummer = "Article No."
        lang_artikelHinzufuegenForm_label_name_artikelAuswahlbox = "Article selection box"
        lang_artikelHinzufuegenForm_label_name_belsaroArtikelnummer = "BELSARO Article No."
        lang_artikelHinzufuegenForm_label_name_produzentenArtikelnummer = "MPN"
        lang_artikelHinzufuegenForm_label_name_verpackungseinheit = "Packaging unit"
        lang_artikelHinzufuegenForm_label_name_bestellmenge = "Order quantity"
        lang_artikelHinzufuegenForm_button_name_suchen = "Search"
        lang_artikelHinzufuegenForm_button_name_hinzufuegen = "Add"

        '--------------Importieren alle Sprachvariablen werden in den Modulen verwendet, da sie nur im Modul gebraucht werden--------------
        lang_ArtikelImportConfig_FormUeberschrift = "Artikel importieren"
        lang_ArtikelImportConfig_Label_Gespeicherte_Einstellungen = "Gespeicherte Einstellungen"
        lang_ArtikelImportConfig_Label_Datei_Zeichencodierung = "Datei Zeichencodierung:"
        lang_ArtikelImportConfig_Label_Trennzeichen = "Trennzeichen:"
        lang_ArtikelImportConfig_Radiobutton_Artikeldatenbank = "Artikeldatenbank"
        lang_ArtikelImportConfig_Radiobutton_Sammelkorb = "Sammelkorb"
        lang_ArtikelImportConfig_Label_Datenbankfelder = "Datenbankfelder"
        lang_ArtikelImportConfig_Label_Dateifelder = "Dateifelde"
        ' Besides identifiers, string literals holding non-ASCII letters such as "ü" also depend
        ' on the file's encoding. A wrong encoding leaves the code compiling but changes the
        ' characters the user sees.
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

        lang_startform_button_name_Import = "Import files"
        ' Parentheses and "/" need no escaping inside a VB string literal. Only an embedded double
        ' quote would have to be written twice.
        lang_startform_button_name_Import_KlaesZubehoer = "Klaes accessories list Z10 (hoffmann-datenservice)"
        lang_startform_OpenDialog_name_Import_KlaesZubehoer = "Select Klaes accessories file"

        lang_programmeinstellungenForm_groupBox_name_weitereEinstellungen = "More settings"
        ' This caption belongs to a checkbox on lang_programmeinstellungenForm, under the group
        ' box captioned by lang_programmeinstellungenForm_groupBox_name_weitereEinstellungen just
        ' above.
        lang_programmeinstellungenForm_checkbox_Pseudo_zulassen = "Add pseudo article"

        lang_bausaetze_msgbox_es_gibt_neue_Bausaetze = "Bausätze sind nicht mehr auf dem aktuellen Stand. Bitte aktualisieren!"

        '--------------neue Sprachvariablen müssen innerhalb des Moduls synchronisiert werden!--------------
        lang_startform_Artikelimport_in_Kundenartikeldatenbank = ""
        ' These lang_startform values are assigned after the older lang_startform groups but act
        ' the same way. Their position in the Sub has no effect, because each line sets its own
        ' variable.
        lang_startform_csv_Datei = "CSV file"
        lang_startform_Artikelimport_Voreingestellte_Importe = "Saved Import settings"
        ' "Supplier article no", "description" and "own article no" are written in lower case,
        ' unlike most other column captions. The grid shows them exactly as assigned, since
        ' nothing here changes their case.
        lang_startform_kundenArtikeldatenbank_column_name_LiefArtNr = "Supplier article no"
        lang_startform_kundenArtikeldatenbank_column_name_Beschreibung = "description"
        lang_startform_kundenArtikeldatenbank_column_name_EigenArtNr = "own article no"
        lang_startform_kundenArtikeldatenbank_column_name_Kennzeichen = "KZ"

        ' This confirmation belongs to the lang_bausatzfinderForm action captioned by
        ' lang_bausatzfinderForm_button_name_alleAusgewaehltenArtikelInDenSammelkorbUebernehmen.
        ' Its wording can be changed without touching that button.
        lang_bausatzfinder_msgbox_inhalt_erfolgsmeldung_Artikeluebernahme = "Articles added to basket"

        ' "Print" is a caption for image printing, separate from
        ' lang_startform_button_name_SammelkorbDrucken, which holds "Print basket".
        lang_artikelbildanzeigen_drucken = "Print"

        ' This value joins the lang_Drucken headings such as lang_Drucken_Menge and
        ' lang_Drucken_Preis, although it comes last in the Sub. Assignment order does not matter,
        ' so it could sit with the others without any change in behaviour.
        lang_Drucken_ProduzentenArtikelnummer = "MPN"

    End Sub
End Module
