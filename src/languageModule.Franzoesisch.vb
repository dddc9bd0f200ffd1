Partial Module languageModule
    ''' <summary>
    ''' Sets the French text of every field assigned below. Each line overwrites only its own field,
    ''' so a text field that is not assigned here keeps whatever it held before this runs, which may
    ''' be another language. Being Private, this Sub can only be called from within languageModule.
    ''' </summary>
    Private Sub france()
        'Messages
        lang_messages_KeinBenutzerGewaehlt = "Pas d'usilisateur choisi!"
        ' Starts in lower case and has no subject, so it reads correctly only after a preceding
        ' word or number. Keep the translation a fragment of that shape.
        lang_messages_ArtikelHinzugefuegt = "des articles ajoutés!"
        ' Each assignment stands alone: none reads another field, so the order of the lines sets
        ' no dependency, and a line can be moved within the Sub without changing any other text.
        ' Every field assigned here must be declared as a String field reachable from
        ' languageModule, or the project does not compile.
        lang_messages_ArtikelDatenbankKopieren = "copier des articles au système de gestion de banques de données"
        ' Apostrophes need no escaping inside a VB string. A double quote inside a text must be
        ' written twice (""), because a single one ends the literal.
        lang_messages_AlleArtikelInDBKopieren = "Tous les articles de sortiment seront copiés au système de données. Ce processus peut durer longtemps dépandant le nombre d'articles."

        ' These prompts are complete sentences that start with a capital letter. Unlike
        ' lang_messages_ArtikelHinzugefuegt, they can be shown on their own with no text in front
        ' of them.
        lang_messages_BitteZugangsdatenPruefen = "Vérifiez les données d'accès!"
        lang_messages_BitteLogoWaehlen = "Choissisez le logo"
        lang_messages_BitteDenStammordnerWaehlen = "Choissisez le classeur"
        lang_messages_ErstEinenNamenEingeben = "Entrez d'abord un nom!"
        lang_messages_BestellvorschlagKonnteNichtGeladenWerden = "la proposition de commande n'a pas été chargée!"

        ' The space before the exclamation mark is part of the literal and is displayed exactly as
        ' written. Neighbouring messages have no such space, so each text's punctuation has to be
        ' changed on its own line.
        lang_messages_EineGueltigeMengeEingeben = "Entrez une quantité valable !"
        lang_messages_BitteEingabePruefenAlleFelderMuessenGefuelltSein = "Vérifiez vos données.Toutes les cellules doivent être remplies."
        lang_messages_ScannerdatenGehenVerloren = "Les données du scanneur se perdent!"
        lang_messages_BitteRichtigeMengeEingeben = "Entrez la quantité correcte!"
        lang_messages_WennSieAbbrechenWirdKeinArtikelUebernommen = "En cas d'interruption aucun article sera enrégistré!"
        ' The same French word is stored in several separate fields, here and in each form's
        ' cancel button. Editing one leaves the others as they are, so a single form's wording can
        ' be changed alone.
        lang_messages_Abbruch = "Annulez"

        lang_messages_ArtikelMehrfachAuswahl = "un numéro d'article est enrégistré qui corresponde aux plusieurs numéros d'articles.Choissisez un article demandé."
        lang_messages_ArtikelnummerNichtGefunden = "Numéro d'article pas trouvé"
        ' One literal holds both a statement and a question, so whatever displays it gets the two
        ' sentences as one string. They cannot be shown or reworded separately unless the field is
        ' split.
        lang_messages_ArtikelnummerInbekanntMoechtenSieDenArtikelDennochHinzufuegen = "Numéro d'article inconnu!Désirez-vous ajouter quand même cet article?"
        lang_messages_AuftragErfolgreichAlsOfflineWarenkorbGespeichert = "La commande est enrégistrée dans le panier comme mode autonome!!"

        lang_messages_BestellvorschlagKonnteNichtGeloeschtWerden = "La proposition de commande n'est pas annulée!"
        ' The literal ends at the colon, with no line break and no trailing space. Any break or
        ' gap before the content that follows has to come from outside this text.
        lang_messages_FolgendeArtikelKonntenNicht = "Les articles suivants n'ont pas été transmis:"
        lang_messages_SammelkorbPruefen = "Vérifiez votre panier! Erreur d'entrée"
        lang_messages_KommissionEingeben = "Entrez la commission!"
        lang_messages_KeineArtikelVorhanden = "Aucun article disponible!"
        lang_messages_LieferadressePruefen = "Vérifiez l'adresse de livraison!"
        lang_messages_AuftragErfolgreichUebermittelt = "La commande est transmise!"

        ' The colon and trailing space leave room for the amount written after it. Without the
        ' space the figure would touch the colon.
        lang_messages_Gesamtwert = "Valeur total: "
        ' Unlike lang_messages_Gesamtwert, this text ends with neither a colon nor a space. It
        ' brings no separator of its own to anything written after it.
        lang_messages_GesamtAuftragswert = "Valeur total de la commande"
        lang_messages_ErsteLieferadresseGewaehlt = "La première adresse est enrégistrée comme adresse de livraison de standard"


        ' Ends in a space so that, if this text is shown together with the following question, the
        ' two sentences stay apart.
        lang_messages_SieHabenEinenZuschnittartikelGewaehlt = "Vous avez choisi un article qui peut être découpé! "
        ' Starts with a capital letter and has no leading space, because the preceding text
        ' supplies it. Joined as lang_messages_SieHabenEinenZuschnittartikelGewaehlt & this field,
        ' the result reads "Vous avez choisi un article qui peut être découpé! Vous voulez le
        ' faire découper?".
        lang_messages_MochtenSieDenArtikelZuschneidenLassen = "Vous voulez le faire découper?"

        'Vor Artikelimport
        lang_messages_keineArtikelHinzufuegenDatenWerdenVerarbeitet = "Vous ne pouvez pas ajouter d'articles! Les données sont en traitement."

        '_____________forms
        'artikelMehrfachauswahlForm
        lang_artikelMehrfachauswahlForm_label_name_artikelbezeichnung = "Indication de l'article"
        lang_artikelMehrfachauswahlForm_label_name_belsaroArtikelnummer = "numéro d'article de BELSARO"
        lang_artikelMehrfachauswahlForm_label_name_produzentenArtikelnummer = "Numéro d'article du fabricant"
        ' EAN is the same in both languages, but it is still assigned. That way any text left in
        ' the field by a language set earlier is replaced here as well.
        lang_artikelMehrfachauswahlForm_label_name_ean = "EAN"

        'BHT300ArtikelAnzeigeForm
        lang_BHT300ArtikelAnzeigeForm_button_name_speichern = "Vous voulez enregistrer la liste d'articles comme proposition de commande?"
        lang_BHT300ArtikelAnzeigeForm_button_name_hinzufuegen = "Vous voulez ajouter la liste d'articles au panier?"
        ' Each form has its own column header field, even where the French word is the same
        ' ("Description" appears in several grids). Rename one grid's column by editing only its
        ' own line.
        lang_BHT300ArtikelAnzeigeForm_datagrid_column_name_Bezeichnung = "Description"
        lang_BHT300ArtikelAnzeigeForm_datagrid_column_name_Artikelnummer = "Numéro d'article"
        ' The abbreviation VPE is kept as it stands rather than translated. The same abbreviation
        ' is written again in lang_startform_kundenArtikeldatenbank_column_name_vpe, and the two
        ' fields are changed separately.
        lang_BHT300ArtikelAnzeigeForm_datagrid_column_name_VPE = "VPE"
        lang_BHT300ArtikelAnzeigeForm_datagrid_column_name_Mengeneinheit = "Unité de masse"
        lang_BHT300ArtikelAnzeigeForm_datagrid_column_name_Bestellmenge = "Quantité commandée"

        'MengeneingabeForm
        lang_MengeneingabeForm_label_name_Verpackungseinheit = "Unité d'emballage:"
        lang_MengeneingabeForm_label_name_Bestellmenge = "Quantité commandée:"
        ' "OK" is the same word in both languages. It is still assigned for the same reason as the
        ' EAN header: it overwrites whatever text the field held before.
        lang_MengeneingabeForm_label_button_ok = "OK"
        lang_MengeneingabeForm_label_button_abbrechen = "Annulez"

        'PseudoartikelEingabeForm
        lang_PseudoartikelEingabeForm_label_name_ArtikelHinzufuegen = "Ajoutez l'article"
        lang_PseudoartikelEingabeForm_label_name_Artikelnummer = "Numéro d'article"
        lang_PseudoartikelEingabeForm_label_name_Artikelbeschreibung = "Indication d'article"
        lang_PseudoartikelEingabeForm_label_name_Menge = "Quantité"
        lang_PseudoartikelEingabeForm_button_name_hinzufuegen = "Ajoutez"
        lang_PseudoartikelEingabeForm_button_name_abbrechen = "Annulez"

        'ScannerArtikeldatenWerdenVerarbeitetForm
        lang_ScannerArtikeldatenWerdenVerarbeitetForm_label_name_ScannerdatenWerdenVerarbeitet = "Les données de scanneur sont en traitement. Veuillez patienter quelques instants!"
        lang_ScannerArtikeldatenWerdenVerarbeitetForm_button_name_Abbrechen = "Annulez"

        'bausatzfinderForm

        lang_bausatzfinderForm_label_name_lorvinixBausatzfinder = "lorvinix trouveur de kit"
        ' When findenStattSuchen loads, its spracheLaden puts this text on Label2,
        ' lang_bausatzfinderForm_label_name_artikelgruppen on Label1 and
        ' lang_bausatzfinderForm_label_name_artikel on Label3. A change here therefore shows the
        ' next time that window is opened, not in one already open.
        lang_bausatzfinderForm_label_name_bausatzdateien = "les données de kit"
        lang_bausatzfinderForm_label_name_artikelgruppen = "groups d'articles"
        lang_bausatzfinderForm_label_name_artikel = "articles"
        lang_bausatzfinderForm_label_name_metadaten = "Métadonnées"

        lang_bausatzfinderForm_button_name_bausaetzeAktualisieren = "Actualisez les données de kit"
        lang_bausatzfinderForm_button_name_alleAusgewaehltenArtikelInDenSammelkorbUebernehmen = "Intégrer tous les articles choisis"

        ' Header of the list of available kit files. The entries further down describe the
        ' articles and metadata of the chosen kit.
        lang_bausatzfinderForm_datagrid_column_name_verfuegbareBausatzdateien = "Données de kit disponibles"
        ' In findenStattSuchen the article list gets this header at 100 pixels,
        ' lang_bausatzfinderForm_datagrid_column_name_bezeichung at 380 and
        ' lang_bausatzfinderForm_datagrid_column_name_produzentenartikelnummer at 150. The first
        ' column leaves the least room for a longer text.
        lang_bausatzfinderForm_datagrid_column_name_artikelnummer = "numèro d'article"
        lang_bausatzfinderForm_datagrid_column_name_bezeichung = "Description"
        ' This quantity header is not among the three columns findenStattSuchen builds for its
        ' article list. It is set here anyway, alongside the other texts of this form.
        lang_bausatzfinderForm_datagrid_column_name_menge = "Quantité"
        lang_bausatzfinderForm_datagrid_column_name_produzentenartikelnummer = "N° d'article fabricant"

        ' Same word as the article grid's description header, but a field of its own. The metadata
        ' grid's column can be renamed without touching the article list's header.
        lang_bausatzfinderForm_datagrid_column_name_bezeichungMetaDaten = "Description"
        lang_bausatzfinderForm_datagrid_column_name_wertMetaDaten = "Valeur"

        'UebermittelteAuftraegeAnzeigenForm
        lang_UebermittelteAuftraegeAnzeigenForm_label_name_auftraege = "Commandes"
        lang_UebermittelteAuftraegeAnzeigenForm_label_name_position = "Positions"
        lang_UebermittelteAuftraegeAnzeigenForm_button_name_auftragInSammelkorbLaden = "charger la commande au panier"
        lang_UebermittelteAuftraegeAnzeigenForm_button_name_auftragAusListeLoeschen = "annuler la commande de la liste"

        ' The same caption as lang_startform_label_name_kommission, kept in its own field so the
        ' grid and the start form can be worded separately.
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_kommission = "Référence client"
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_datum = "Date"
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_information = "Information"
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_positionen = "Positions"

        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_bezeichnung = "Description"
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_artikelnummer = "Numéro d'article"
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_menge = "Quantité"
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_GelieferteMenge = "Gelieferte Menge"

        'bestellvorschlagForm
        lang_bestellvorschlagForm_button_name_onlineScanBestellvorschlaegeLaden = "charger des propositions de commandes en ligne"
        lang_bestellvorschlagForm_button_name_bestellvorschlaegeLoeschen = "annuler la proposition de commande"
        lang_bestellvorschlagForm_button_name_ladenUndLoeschen = "charger et annuler"
        lang_bestellvorschlagForm_button_name_nurLaden = "seulement charger"

        lang_bestellvorschlagForm_datagrid_column_name_name = "Nom"
        lang_bestellvorschlagForm_datagrid_column_name_erstellungsdatum = "Date de commande"
        lang_bestellvorschlagForm_datagrid_column_name_anzahlDerPositionen = "Nombre de positions"
        ' A column header for file paths. Only the caption is translated; the paths shown beneath
        ' it are whatever the grid is filled with.
        lang_bestellvorschlagForm_datagrid_column_name_Dateipfad = "chemin d'accès d'un fichier"

        'BestellvorschlagSpeichernForm
        lang_BestellvorschlagSpeichernForm_label_name_NameBestellvorschlag = "Nom pourla proposition de la commande"
        lang_BestellvorschlagSpeichernForm_button_name_abbrechen = "annuler"
        lang_BestellvorschlagSpeichernForm_button_name_weiter = "continuer"

        'bht300einstellungenForm
        lang_bht300einstellungenForm_label_name_name = "BHT300 paramétage"
        lang_bht300einstellungenForm_label_name_comportWaehlen = "choisir Comport"
        lang_bht300einstellungenForm_label_name_weitereEinstellungen = "paramétages suivants"
        lang_bht300einstellungenForm_label_name_scannersystemAnAus = "systéme de scanneur allumé/ éteint"
        lang_bht300einstellungenForm_label_name_scanmengeMitVerpackungseinheitMultiplizieren = "multiplier le nombre avec l'unité d'emballage"
        lang_bht300einstellungenForm_button_name_speichern = "enregistrer"


        'programmeinstellungenForm
        lang_programmeinstellungenForm_groupBox_name_pfadEinstellungen = "paramètre de chemin d'accès"
        lang_programmeinstellungenForm_groupBox_name_logoEinstellungen = "paramètre Logo"
        lang_programmeinstellungenForm_groupBox_name_proxy = "Proxy"
        lang_programmeinstellungenForm_groupBox_name_proxyEinstellungen = "paramétages"
        lang_programmeinstellungenForm_groupBox_name_benutzerdaten = "données personnelles"
        ' The literal ends in a space, which is stored as part of the caption. Removing it
        ' shortens the shown text by that one character.
        lang_programmeinstellungenForm_label_name_hauptpfad = "chemin d'accès principal d'un fichier "
        lang_programmeinstellungenForm_label_name_logoAnAus = "Logo allumé/éteint"
        lang_programmeinstellungenForm_label_name_proxyAnAus = "Proxy allumé/éteint"
        lang_programmeinstellungenForm_label_name_proxyAdresse = "Proxy adresse"
        lang_programmeinstellungenForm_label_name_port = "Port"
        lang_programmeinstellungenForm_label_name_benutzerAnAus = "Utilisateur allumé/éteint"
        lang_programmeinstellungenForm_label_name_benutzername = "Nom d'utilisateur"
        lang_programmeinstellungenForm_label_name_passwort = "code d'accès"
        lang_programmeinstellungenForm_label_name_domaen = "Domeine"
        lang_programmeinstellungenForm_button_name_logoWaehlen = "choisir Logo"
        lang_programmeinstellungenForm_button_name_speichern = "enregistrer"
        lang_programmeinstellungenForm_label_name_EinstellungenAusInternetExplorerÜbernehmen = "reprendre les paramètres de l'Internet Explorer"

        'LieferanschriftWaehlenForm
        lang_LieferanschriftWaehlenForm_label_name_Waehlen = "choisir"
        lang_LieferanschriftWaehlenForm_label_name_WaehlenUndAlsStandardSpeichern = "choisir l'adresse de livraison et enrégister comme adresse de standardad"

        'belsaroZugangsverwaltungForm
        lang_belsaroZugangsverwaltungForm_label_name_belsaroZugangsverwaltung = "BELSARO administration d'accès"
        ' The trailing colons in these labels separate the caption from the input field beside it.
        ' The grid headers further down for the same data carry no colon.
        lang_belsaroZugangsverwaltungForm_label_name_name = "Nom:"
        lang_belsaroZugangsverwaltungForm_label_name_benutzername = "Nom d'utilisateur:"
        lang_belsaroZugangsverwaltungForm_label_name_vbhkundennummer = "BELSARO numéro de client:"
        lang_belsaroZugangsverwaltungForm_label_name_passwort = "Code d'accès:"
        lang_belsaroZugangsverwaltungForm_groupbox_name_zugangHinzufuegen = "ajouter l'accès"
        lang_belsaroZugangsverwaltungForm_button_name_markiertenZugangloeschen = "annuler l'accès marqué"
        lang_belsaroZugangsverwaltungForm_button_name_hinzufuegen = "ajouter"

        lang_belsaroZugangsverwaltungForm_datagrid_column_name_name = "Nom"
        lang_belsaroZugangsverwaltungForm_datagrid_column_name_kundennummer = "Numéro de client"
        lang_belsaroZugangsverwaltungForm_datagrid_column_name_benutzername = "nom d'utilisteur"

        'WaitForm
        lang_WaitForm_label_name_KstWerdenGeladen = "les sections de frais/les adresse de livraison seront actualisées. Veuillez patienter quelques instants"
        ' The same Load handler puts this text on ToolStripButton1. A click there closes the wait
        ' window without waiting for the worker to finish.
        lang_WaitForm_label_name_Abbrechen = "annuler"

        'ZugangWaehlenForm
        lang_ZugangWaehlenForm_label_name_Ueberschrift = "BELSARO données d'accès"
        lang_ZugangWaehlenForm_label_name_Name = "choisisez l'accès"
        lang_ZugangWaehlenForm_label_name_Weiter = "continuer"
        ' ZugaengeEinlesen rebuilds the account list's columns from this field and the next each
        ' time it runs. The first column is 250 pixels wide and the second 120, so a longer text
        ' in the second is the one most likely to be clipped.
        lang_ZugangWaehlenForm_Column_name_Name = "Nom"
        lang_ZugangWaehlenForm_Column_name_Kundennummer = "Nom de client"

        'Sortimente Anzeigen
        'SortimenteAnzeigenForm
        lang_SortimenteAnzeigenForm_label_name_Name = "exposé sommaire des sortiments"
        lang_SortimenteAnzeigenForm_label_name_SortimenteAktualisieren = "actualiser les sortiments"
        lang_SortimenteAnzeigenForm_label_name_SortimentDruckenBarcode = "imprunter le sortiment choisi comme liste des codes"
        lang_SortimenteAnzeigenForm_label_name_AlleArtikelInArtikelDBLaden = "copier tous les articles du sortiment au système de gestion de banques de données"
        lang_SortimenteAnzeigenForm_label_name_AlleArtikelInSammelkorbLaden = "copier tous les articles du sortiment au panier"

        lang_SortimenteAnzeigenForm_label_Column_Name = "Nom"
        lang_SortimenteAnzeigenForm_label_Column_Sortimentsnummer = "Numéro de sortiment"
        lang_SortimenteAnzeigenForm_label_Column_Artikelbezeichnung = "Indication de l'article"
        lang_SortimenteAnzeigenForm_label_Column_BELSAROArtikelnummer = "BELSARO numéro d'article"
        lang_SortimenteAnzeigenForm_label_Column_Verpackungseinheit = "unité d'emballage"
        lang_SortimenteAnzeigenForm_label_Column_Mengeneinheit = "unité de masse"
        lang_SortimenteAnzeigenForm_label_Column_ProduzentenArtikelnummer = "Numéro d'article du fabricant"
        ' KZ is kept as the same abbreviation. It is also written into
        ' lang_startform_kundenArtikeldatenbank_column_name_artikelkennzeichen and
        ' lang_startform_kundenArtikeldatenbank_column_name_Kennzeichen, and each of these fields
        ' is changed on its own.
        lang_SortimenteAnzeigenForm_label_Column_KZ = "KZ"

        'WaitSortimentLadenForm
        lang_WaitSortimentLadenForm_label_name_Aktualisieren = "tous les Sortiments seront actualisés"
        lang_WaitSortimentLadenForm_label_name_Abbrechen = "annuler"


        '__Form Startform
        lang_startform_grpBox_name_auftrag = "commande"
        lang_startform_grpBox_name_kundenArtikeldatenbank = "système de donnée des articles du client"
        lang_startform_grpBox_name_kopfdaten = "données de base"
        lang_startform_grpBox_name_lieferanschrift = "L'adresse de livraison"
        lang_startform_grpBox_name_sammelkorb = "panier"
        ' The trailing space keeps anything appended after "Version" from running into the word.
        lang_startform_titel = "lorvinix easyScan Version "

        ' The start form labels below end in a colon where an input field follows. The group box
        ' captions above do not.
        lang_startform_label_name_kommission = "Référence client"
        lang_startform_label_name_wunschliefertermin = "date de livraison souhaitée"
        lang_startform_label_name_interneAuftragsbemerkung = "remarque interne"
        lang_startform_label_name_teillieferungErlaubt = "livraison partielle autorisée"
        lang_startform_label_name_name = "Nom:"
        lang_startform_label_name_name2 = "Nom2:"
        lang_startform_label_name_strasseNr = "numéro/rue:"
        lang_startform_label_name_plzOrt = "Code postale/ ville:"
        lang_startform_label_name_land = "pays:"
        lang_startform_label_name_nameTelefonnummer = "Nom/ n°téléphone:"
        lang_startform_label_name_belsaroTour = "BELSARO Tour"
        lang_startform_label_name_paketdienst = "service de livraison"
        lang_startform_label_name_lieferanschriftwaehlen = "choisir l'adresse de livraison"

        lang_startform_button_name_artikelHinzufuegen = "ajouter l'article"
        lang_startform_button_name_gespeicherteArtikeldatenUndListen = "données d'article- de liste enrégistrées"
        lang_startform_button_name_belsaroSortimenteAnzeigen = "montrer les sortiments"
        lang_startform_button_name_bausatzfinder = "Trouveur de kit"
        lang_startform_button_name_bestellvorschlaegeAnzeigenUndLaden = "montrer et charger des propositions de commande"
        lang_startform_button_name_uebermittelteAuftraegeAnzeigen = "montrer des commandes transmises"
        lang_startform_button_name_einstellungen = "Paramétres"
        lang_startform_button_name_kostenstellenLieferadressenAktualisieren = "actualiser les selections des frais/les adresses de livraison"
        lang_startform_button_name_bht300Einstellungen = "BHT 300 paramètres du scanneur"
        lang_startform_button_name_belsaroZugangsdaten = "BELSARO données d'accès"
        lang_startform_button_name_einstellungenUntermenue = "Paramètres"
        lang_startform_button_name_programmupdate = "Actualisation du programme"
        lang_startform_button_name_belsaroKundenportal = "BELSARO portail clients"
        lang_startform_button_name_sammelkorbFunktionen = "les fonctions de panier"
        lang_startform_button_name_sammelkorbAlsAuftragZurBelsaroUebermitteln = "transmettre le panier comme commande au BELSARO"
        lang_startform_button_name_sammelkorbAlsAuftragZurBelsaroUebermittelnUndDrucken = "transmettre et imprunterle panier comme commande au BELSARO"
        lang_startform_button_name_preisLiefermengePruefen = "vérifier le prix et la quantité de livraison"
        lang_startform_button_name_AufschlagrechnerFuerPreisspalte = "calculateur de summplement pour la collone du prix"
        lang_startform_button_name_SammelkorbAlsBestellvorschlagSpeichern = "enregistrer le panier comme proposition de commande"
        lang_startform_button_name_SammelkorbAlsBestellvorschlagSpeichern_standardAlsBestellvorschlagSpeichern = "enregistrer comme proposition de commande de standard"
        lang_startform_button_name_SammelkorbAlsBestellvorschlagSpeichern_onlineAlsBelsaro24BestellvoschlagSpeichern = "enregistrer comme proposition de commande en ligne de standard de BELSARO24"
        lang_startform_button_name_SammelkorbDrucken = "Imprimer le panier"
        lang_startform_button_name_SammelkorbDrucken_liste = "Liste"
        lang_startform_button_name_SammelkorbDrucken_barcodeliste = "liste des codes"
        lang_startform_button_name_SammelkorbDrucken_katalogseite = "page du catalogue"
        ' "Etiquettes" is also the value of lang_Drucken_Dateiname_Etiketten. One is a menu
        ' caption and the other a file name text, and they are separate fields, so either can be
        ' changed without the other.
        lang_startform_button_name_SammelkorbDrucken_etiketten = "Etiquettes"
        ' These three texts belong to the same label menu and differ only in their suffixes. Keep
        ' them distinct so the entries can be told apart in the menu.
        lang_startform_button_name_SammelkorbDrucken_etiketten_vbhstandard = "BELSARO Standard 105 x 25"
        lang_startform_button_name_SammelkorbDrucken_etiketten_vbhstandardMitPreis = "BELSARO Standard 105 x 25 prix inclus"
        lang_startform_button_name_SammelkorbDrucken_etiketten_belsaroGross = "BELSARO étiquett 105 x 35"
        lang_startform_button_name_SammelkorbLoeschen = "annuler le panier"
        lang_startform_button_name_SammelkorbAlsauftragUebermittelnSchnellButton = "transmettre le panier comme commande"

        lang_startform_sammelkorb_column_name_bestMenge = "Quantité commandée"
        lang_startform_sammelkorb_column_name_liefMenge = "Quantité à livrer"
        lang_startform_sammelkorb_column_name_bezeichnung = "Description"
        lang_startform_sammelkorb_column_name_preis = "Prix"
        lang_startform_sammelkorb_column_name_preisdimension = "dimension du prix"
        lang_startform_sammelkorb_column_name_belsaroInformation = "BELSARO Info"
        lang_startform_sammelkorb_column_name_belsaroArtikelnummer = "Numéro d'article de BELSARO"
        lang_startform_sammelkorb_column_name_produzentenartikelnummer = "N° d'article fabricant"
        lang_startform_sammelkorb_column_name_mengeneinheit = "Unitè de masse"


        lang_startform_kundenArtikeldatenbank_column_name_artikelbild = "Image d'article"
        lang_startform_kundenArtikeldatenbank_column_name_bezeichnung = "Description"
        lang_startform_kundenArtikeldatenbank_column_name_belsaroArtikelnummer = "Numéro d'article de BELSARO"
        lang_startform_kundenArtikeldatenbank_column_name_vpe = "VPE"
        lang_startform_kundenArtikeldatenbank_column_name_mengeneinheit = "Unitè de masse"
        lang_startform_kundenArtikeldatenbank_column_name_ean = "EAN"
        lang_startform_kundenArtikeldatenbank_column_name_produzentenartikelnummer = "N° d'article fabricant"
        lang_startform_kundenArtikeldatenbank_column_name_lagerort = "Lieu de livraison"
        ' MIN and MAX stay in capitals and untranslated. Only these two header fields hold them,
        ' so changing them affects no other column.
        lang_startform_kundenArtikeldatenbank_column_name_min = "MIN"
        lang_startform_kundenArtikeldatenbank_column_name_max = "MAX"
        lang_startform_kundenArtikeldatenbank_column_name_richtmenge = "Quantité de livraison mentionée"
        lang_startform_kundenArtikeldatenbank_column_name_artikelkennzeichen = "KZ"

        '__________________________
        ''''Druckausgaben
        lang_Drucken_Menge = "Quantité"
        lang_Drucken_Artikelnummer = "Numéro d'article"
        ' Same word as several grid headers, but this field belongs to the printed output only.
        ' Rewording it changes the print and leaves the on-screen grids as they are.
        lang_Drucken_Bezeichnung = "Description"
        lang_Drucken_Preis = "Prix"
        lang_Drucken_Preiseinheit = "Unité de prix"

        ' The print title has no trailing space, unlike lang_startform_titel. It brings no
        ' separator for anything placed after it.
        lang_Drucken_titel = "lorvinix easyScan"
        ' Used with lang_Drucken_von to build a page count. Joined as "page " & 2 & " de " & 5 it
        ' reads "page 2 de 5", so keep the trailing space here and the spaces on both sides of "
        ' de ".
        lang_Drucken_seite = "page "
        lang_Drucken_von = " de "
        lang_Drucken_Barcode = "code"

        ' If these texts are used as file names, they must not contain characters Windows forbids
        ' in file names (\ / : * ? " < > |). Spaces are left out here as well.
        lang_Drucken_Dateiname_Artikelliste = "Liste"
        ' Written as one word with no spaces, as the file name rule above requires. The menu
        ' caption lang_startform_button_name_SammelkorbDrucken_barcodeliste keeps its spaces; the
        ' two fields are independent.
        lang_Drucken_Dateiname_Barcodeliste = "Listedescodes"
        lang_Drucken_Dateiname_Katalog = "Catalogue"
        lang_Drucken_Dateiname_Etiketten = "Etiquettes"

        ' Caption text for the save dialog, kept as a field of its own rather than one of the
        ' print texts.
        lang_Dialoge_SpeichernUnter = "enregistrer sous"

        '_____________________________

        'artikelHinzufuegenForm
        lang_artikelHinzufuegenForm_label_name_artikelnummer = "Numéro d'article"
        lang_artikelHinzufuegenForm_label_name_artikelAuswahlbox = "liste/boîte de sélection des articles"
        lang_artikelHinzufuegenForm_label_name_belsaroArtikelnummer = "numéro d'article de BELSARO"
        lang_artikelHinzufuegenForm_label_name_produzentenArtikelnummer = "Numéro d'article du fabricant"
        lang_artikelHinzufuegenForm_label_name_verpackungseinheit = "Unité d'emballage"
        lang_artikelHinzufuegenForm_label_name_bestellmenge = "Quantité commandée"

        lang_artikelHinzufuegenForm_button_name_suchen = "chercher"
        lang_artikelHinzufuegenForm_button_name_hinzufuegen = "ajouter"

        '__________________________________________________________________________________________________________________________________________
        'ArtikelImportConfig_Form
        lang_ArtikelImportConfig_FormUeberschrift = "Importation d‘articles"
        lang_ArtikelImportConfig_Label_Gespeicherte_Einstellungen = "Paramètres sauvegardés"
        ' Caption beside the choice of character set for the file to import. Keep it short, since
        ' it sits next to a selection box.
        lang_ArtikelImportConfig_Label_Datei_Zeichencodierung = "Jeux de caractères:"
        lang_ArtikelImportConfig_Label_Trennzeichen = "Séparateur:"
        lang_ArtikelImportConfig_Radiobutton_Artikeldatenbank = "système de donnée des articles"
        lang_ArtikelImportConfig_Radiobutton_Sammelkorb = "panier"
        lang_ArtikelImportConfig_Label_Datenbankfelder = "Colonnes du système"
        lang_ArtikelImportConfig_Label_Dateifelder = "Colonnes du fichier"
        lang_ArtikelImportConfig_Label_Zusammenfuehrungen = "Liaisons"
        lang_ArtikelImportConfig_Button_Zusammenfuehren = "Relier les données"
        lang_ArtikelImportConfig_Button_DatenimportSpeichern = "Sauvegarder les paramètres"
        ' Typographic apostrophes (’) are plain characters inside a literal. Typographic double
        ' quotes are not: VB treats “ and ” as string delimiters, so one inside a text ends the
        ' literal just as a straight double quote does, and it must be doubled the same way.
        lang_ArtikelImportConfig_Button_DatenimportStarten = "Lancer l’importation"
        lang_ArtikelImportConfig_Button_DateiWaehlen = "Rechercher le fichier"
        lang_ArtikelImportConfig_Texte_DateiWaehlen = "Rechercher le fichier"
        lang_ArtikelImportConfig_Texte_nichtAlleArtikel = "Il n’est pas possible d’importer tous les articles!"
        ' Prompt shown when a name for saved import settings is asked for. The sentence tells the
        ' user to avoid special characters in that name.
        lang_ArtikelImportConfig_Texte_GebenSieEinenNamenEin = "Merci d’introduire un nom. Caractères spéciaux non souhaités!"
        lang_ArtikelImportConfig_Texte_Einstellungsname = "Nom du paramétrage"
        ' A yes/no confirmation text. It must stay a question because the user answers it before
        ' the settings are removed.
        lang_ArtikelImportConfig_Texte_EinstellungWirklichLoeschen = "Voullez-vous vraiment supprimer les paramètres?"
        ' These two texts name the same columns as lang_ArtikelImportConfig_Label_Datenbankfelder
        ' and lang_ArtikelImportConfig_Label_Dateifelder, but with different wording. The four
        ' fields are set separately, so the labels and these texts can stay different.
        lang_ArtikelImportConfig_Texte_Datenbankfeld = "Données (colonnes) du système"
        lang_ArtikelImportConfig_Texte_Dateifeld = "Données (colonnes) du fichier"
        lang_ArtikelImportConfig_Texte_Auftragsart = "Type de commande"

        'startform
        lang_startform_button_name_Import = "Importation des données"
        lang_startform_button_name_Import_KlaesZubehoer = "Klaes Zubehörlisten Z10 (hoffmann-datenservice)"
        lang_startform_OpenDialog_name_Import_KlaesZubehoer = "Klaes Zubehördatei wählen"

        'programmeinstellungenForm
        lang_programmeinstellungenForm_groupBox_name_weitereEinstellungen = "Paramètres supplémentaires"
        lang_programmeinstellungenForm_checkbox_Pseudo_zulassen = "Ajouter des transitoires"

        'bausaetze_messagebox_es_gibt_neue_Bausaetze
        lang_bausaetze_msgbox_es_gibt_neue_Bausaetze = "Les kits d’assemblage ne sont pas à jour. Merci de cliquer sur le bouton de mise à jour!"

        lang_startform_Artikelimport_in_Kundenartikeldatenbank = "Outil d’importation d’articles"
        lang_startform_csv_Datei = "Fichier CSV"
        ' Same text as lang_ArtikelImportConfig_Label_Gespeicherte_Einstellungen, kept in a field
        ' of its own for the start form. The two can be worded apart by editing one line.
        lang_startform_Artikelimport_Voreingestellte_Importe = "Paramètres sauvegardés"
        lang_startform_kundenArtikeldatenbank_column_name_LiefArtNr = "N° d'article fournisseur"
        lang_startform_kundenArtikeldatenbank_column_name_Beschreibung = "Description"
        lang_startform_kundenArtikeldatenbank_column_name_EigenArtNr = "N° d’article propre"
        lang_startform_kundenArtikeldatenbank_column_name_Kennzeichen = "KZ"

        ' The success text is the single word "ok" in lower case. The text itself says nothing
        ' about what was taken over.
        lang_bausatzfinder_msgbox_inhalt_erfolgsmeldung_Artikeluebernahme = "ok"

        lang_artikelbildanzeigen_drucken = "Imprimer"

        '_______Drucken___
        lang_Drucken_ProduzentenArtikelnummer = "NPF"

    End Sub
End Module
