' Keeps the program's interface text in shared string fields and switches languages by name. A
' caller passes one of the eight language identifier constants to spracheEinstellen. A Select Case
' there runs the matching per-language routine, and any other value falls back to deutsch(). Every
' lang_ field is a plain public variable that starts as an empty string, so text is only present
' once something assigns it. Code that reads these fields before that point gets empty captions
' rather than an error. Field names follow the pattern lang_<area>_<kind>_<item>, which groups
' them by the window or feature prefix they belong to.
Partial Module languageModule

    ''' <summary>
    ''' Identifier strings that spracheEinstellen compares its argument against. They act as keys,
    ''' not as display text, so the mix of German and English spellings among them matters only in
    ''' that callers must pass exactly these values.
    ''' </summary>
    Public Const languageDeutsch As String = "deutsch"
    ''' <summary>
    ''' Each value must stay distinct from the others. Select Case stops at the first matching Case,
    ''' so a duplicate value would make the later branch unreachable.
    ''' </summary>
    Public Const languageEnglish As String = "englisch"
    Public Const languageFrance As String = "france"
    Public Const languageGreek As String = "greek"
    ''' <summary>
    ''' If one of these values is edited, a caller that still passes the old text no longer matches
    ''' its branch and silently ends up with the deutsch() fallback instead of an error.
    ''' </summary>
    Public Const languageNiederlande As String = "niederlaendisch"
    Public Const languageItalienisch As String = "italienisch"
    Public Const languageTschechisch As String = "tschechisch"
    Public Const languageRussisch As String = "russisch"

    ''' <summary>
    ''' Selects the interface language from an identifier string by running exactly one per-language
    ''' routine. Every one of the eight constants has its own branch, and deutsch() serves both
    ''' languageDeutsch and every unmatched value, so the method never finishes without running a
    ''' routine.
    ''' </summary>
    Sub spracheEinstellen(ByVal Sprache As String)
        ' String Case matching follows the project's Option Compare setting. Under the default
        ' binary comparison it is case-sensitive, so "Greek" does not match languageGreek
        ' ("greek") and would fall through to Case Else and deutsch().
        Select Case Sprache
            ' Adding a language means adding a constant, a Case here and its routine. Without the
            ' Case, the new identifier is treated like an unknown value and produces German.
            Case languageDeutsch
                deutsch()
            Case languageEnglish
                englisch()
            Case languageFrance
                france()
            Case languageGreek
                Greek()
            Case languageNiederlande
                Niederlaendisch()
            Case languageItalienisch
                Italienisch()
            Case languageTschechisch
                Tschechisch()
            Case languageRussisch
                Russisch()
            ' Fallback for anything that is not one of the eight constants. For example,
            ' spracheEinstellen("") or spracheEinstellen(Nothing) both end here, because VB treats
            ' Nothing as equal to "" in string comparisons and neither equals any constant. Both
            ' calls therefore run deutsch().
            Case Else
                deutsch()
        End Select
    End Sub

    ''' <summary>
    ''' Start-window group boxes, title, labels and buttons. Like every lang_ field, each is a
    ''' public, writable module variable initialised to String.Empty rather than Nothing, so
    ''' concatenation or .Length on an unassigned field yields empty text instead of a
    ''' NullReferenceException.
    ''' </summary>
    Public lang_startform_grpBox_name_auftrag As String = String.Empty
    Public lang_startform_grpBox_name_kundenArtikeldatenbank As String = String.Empty
    Public lang_startform_grpBox_name_kopfdaten As String = String.Empty
    Public lang_startform_grpBox_name_lieferanschrift As String = String.Empty
    Public lang_startform_grpBox_name_sammelkorb As String = String.Empty
    ''' <summary>
    ''' Because the fields are not ReadOnly, any code in the project can overwrite them at any time.
    ''' Whatever value was assigned last is what every reader sees, since there is one shared copy
    ''' per field.
    ''' </summary>
    Public lang_startform_titel As String = String.Empty
    Public lang_startform_label_name_kommission As String = String.Empty
    Public lang_startform_label_name_wunschliefertermin As String = String.Empty
    Public lang_startform_label_name_interneAuftragsbemerkung As String = String.Empty
    Public lang_startform_label_name_teillieferungErlaubt As String = String.Empty
    Public lang_startform_label_name_name As String = String.Empty
    Public lang_startform_label_name_name2 As String = String.Empty
    Public lang_startform_label_name_strasseNr As String = String.Empty
    Public lang_startform_label_name_plzOrt As String = String.Empty
    Public lang_startform_label_name_land As String = String.Empty
    Public lang_startform_label_name_nameTelefonnummer As String = String.Empty
    ''' <summary>
    ''' Several names embed the product word "belsaro" in different casing. Refer to them exactly as
    ''' spelled, because VB identifiers are case-insensitive but renaming one here without updating
    ''' its readers breaks compilation.
    ''' </summary>
    Public lang_startform_label_name_belsaroTour As String = String.Empty
    Public lang_startform_label_name_paketdienst As String = String.Empty
    Public lang_startform_label_name_lieferanschriftwaehlen As String = String.Empty
    ''' <summary>
    ''' From here the start-window buttons follow. Names with an extra underscore segment, such as
    ''' _SammelkorbDrucken_etiketten_vbhstandard below, nest one level deeper under the button they
    ''' extend, mirroring a parent item with sub-entries.
    ''' </summary>
    Public lang_startform_button_name_artikelHinzufuegen As String = String.Empty
    Public lang_startform_button_name_gespeicherteArtikeldatenUndListen As String = String.Empty
    Public lang_startform_button_name_belsaroSortimenteAnzeigen As String = String.Empty
    Public lang_startform_button_name_bausatzfinder As String = String.Empty
    Public lang_startform_button_name_bestellvorschlaegeAnzeigenUndLaden As String = String.Empty
    Public lang_startform_button_name_uebermittelteAuftraegeAnzeigen As String = String.Empty
    Public lang_startform_button_name_einstellungen As String = String.Empty
    Public lang_startform_button_name_kostenstellenLieferadressenAktualisieren As String = String.Empty
    Public lang_startform_button_name_bht300Einstellungen As String = String.Empty
    Public lang_startform_button_name_belsaroZugangsdaten As String = String.Empty
    Public lang_startform_button_name_einstellungenUntermenue As String = String.Empty
    Public lang_startform_button_name_programmupdate As String = String.Empty
    Public lang_startform_button_name_belsaroKundenportal As String = String.Empty
    Public lang_startform_button_name_sammelkorbFunktionen As String = String.Empty
    Public lang_startform_button_name_sammelkorbAlsAuftragZurBelsaroUebermitteln As String = String.Empty
    Public lang_startform_button_name_sammelkorbAlsAuftragZurBelsaroUebermittelnUndDrucken As String = String.Empty
    Public lang_startform_button_name_preisLiefermengePruefen As String = String.Empty
    Public lang_startform_button_name_AufschlagrechnerFuerPreisspalte As String = String.Empty
    Public lang_startform_button_name_SammelkorbAlsBestellvorschlagSpeichern As String = String.Empty
    ''' <summary>
    ''' These two fields share the SammelkorbAlsBestellvorschlagSpeichern prefix with the field
    ''' above and differ only in their suffix. Keep that prefix intact when renaming so the grouping
    ''' stays searchable.
    ''' </summary>
    Public lang_startform_button_name_SammelkorbAlsBestellvorschlagSpeichern_standardAlsBestellvorschlagSpeichern As String = String.Empty
    Public lang_startform_button_name_SammelkorbAlsBestellvorschlagSpeichern_onlineAlsBelsaro24BestellvoschlagSpeichern As String = String.Empty
    Public lang_startform_button_name_SammelkorbDrucken As String = String.Empty
    Public lang_startform_button_name_SammelkorbDrucken_liste As String = String.Empty
    Public lang_startform_button_name_SammelkorbDrucken_barcodeliste As String = String.Empty
    Public lang_startform_button_name_SammelkorbDrucken_katalogseite As String = String.Empty
    Public lang_startform_button_name_SammelkorbDrucken_etiketten As String = String.Empty
    ''' <summary>
    ''' Three levels deep under SammelkorbDrucken_etiketten. The naming chain SammelkorbDrucken,
    ''' then _etiketten, then _vbhstandard is the only thing that ties these entries together; the
    ''' module itself stores them as unrelated flat fields.
    ''' </summary>
    Public lang_startform_button_name_SammelkorbDrucken_etiketten_vbhstandard As String = String.Empty
    Public lang_startform_button_name_SammelkorbDrucken_etiketten_vbhstandardMitPreis As String = String.Empty
    Public lang_startform_button_name_SammelkorbDrucken_etiketten_belsaroGross As String = String.Empty
    Public lang_startform_button_name_SammelkorbLoeschen As String = String.Empty
    Public lang_startform_button_name_SammelkorbAlsauftragUebermittelnSchnellButton As String = String.Empty
    ''' <summary>
    ''' Column headings for the start window's sammelkorb grid, named with the _column_name_
    ''' segment. Their order here carries no meaning; each heading is addressed only by its field
    ''' name.
    ''' </summary>
    Public lang_startform_sammelkorb_column_name_bestMenge As String = String.Empty
    Public lang_startform_sammelkorb_column_name_liefMenge As String = String.Empty
    Public lang_startform_sammelkorb_column_name_bezeichnung As String = String.Empty
    Public lang_startform_sammelkorb_column_name_preis As String = String.Empty
    Public lang_startform_sammelkorb_column_name_preisdimension As String = String.Empty
    Public lang_startform_sammelkorb_column_name_belsaroInformation As String = String.Empty
    Public lang_startform_sammelkorb_column_name_belsaroArtikelnummer As String = String.Empty
    Public lang_startform_sammelkorb_column_name_produzentenartikelnummer As String = String.Empty
    Public lang_startform_sammelkorb_column_name_mengeneinheit As String = String.Empty
    ''' <summary>
    ''' Column headings for the kundenArtikeldatenbank grid. Several items here (bezeichnung,
    ''' belsaroArtikelnummer, mengeneinheit, produzentenartikelnummer) repeat names from the
    ''' sammelkorb block but are separate fields, so they can hold different text and each must be
    ''' assigned on its own.
    ''' </summary>
    Public lang_startform_kundenArtikeldatenbank_column_name_artikelbild As String = String.Empty
    Public lang_startform_kundenArtikeldatenbank_column_name_bezeichnung As String = String.Empty
    Public lang_startform_kundenArtikeldatenbank_column_name_belsaroArtikelnummer As String = String.Empty
    Public lang_startform_kundenArtikeldatenbank_column_name_vpe As String = String.Empty
    Public lang_startform_kundenArtikeldatenbank_column_name_mengeneinheit As String = String.Empty
    Public lang_startform_kundenArtikeldatenbank_column_name_ean As String = String.Empty
    Public lang_startform_kundenArtikeldatenbank_column_name_produzentenartikelnummer As String = String.Empty
    Public lang_startform_kundenArtikeldatenbank_column_name_lagerort As String = String.Empty
    Public lang_startform_kundenArtikeldatenbank_column_name_min As String = String.Empty
    Public lang_startform_kundenArtikeldatenbank_column_name_max As String = String.Empty
    Public lang_startform_kundenArtikeldatenbank_column_name_richtmenge As String = String.Empty
    Public lang_startform_kundenArtikeldatenbank_column_name_artikelkennzeichen As String = String.Empty

    ''' <summary>
    ''' Labels and buttons of artikelHinzufuegenForm. Names outside the startform prefix keep the
    ''' same &lt;area&gt;_&lt;kind&gt;_name_&lt;item&gt; layout, with the form name as the area.
    ''' </summary>
    Public lang_artikelHinzufuegenForm_label_name_artikelnummer As String = String.Empty
    Public lang_artikelHinzufuegenForm_label_name_artikelAuswahlbox As String = String.Empty
    Public lang_artikelHinzufuegenForm_label_name_belsaroArtikelnummer As String = String.Empty
    Public lang_artikelHinzufuegenForm_label_name_produzentenArtikelnummer As String = String.Empty
    Public lang_artikelHinzufuegenForm_label_name_verpackungseinheit As String = String.Empty
    Public lang_artikelHinzufuegenForm_label_name_bestellmenge As String = String.Empty
    Public lang_artikelHinzufuegenForm_button_name_suchen As String = String.Empty
    Public lang_artikelHinzufuegenForm_button_name_hinzufuegen As String = String.Empty

    ''' <summary>
    ''' Labels of artikelMehrfachauswahlForm. Each field is independent of the similarly named ones
    ''' in other blocks.
    ''' </summary>
    Public lang_artikelMehrfachauswahlForm_label_name_artikelbezeichnung As String = String.Empty
    Public lang_artikelMehrfachauswahlForm_label_name_belsaroArtikelnummer As String = String.Empty
    Public lang_artikelMehrfachauswahlForm_label_name_produzentenArtikelnummer As String = String.Empty
    Public lang_artikelMehrfachauswahlForm_label_name_ean As String = String.Empty

    ''' <summary>
    ''' Text for bausatzfinderForm: labels, buttons and datagrid column headings.
    ''' </summary>
    Public lang_bausatzfinderForm_label_name_lorvinixBausatzfinder As String = String.Empty
    Public lang_bausatzfinderForm_label_name_bausatzdateien As String = String.Empty
    Public lang_bausatzfinderForm_label_name_artikelgruppen As String = String.Empty
    Public lang_bausatzfinderForm_label_name_artikel As String = String.Empty
    Public lang_bausatzfinderForm_label_name_metadaten As String = String.Empty
    ''' <summary>
    ''' This entry uses the area lang_bausatzfinder_msgbox without the Form suffix, so a search for
    ''' "bausatzfinderForm" will not find it even though it sits in this block.
    ''' </summary>
    Public lang_bausatzfinder_msgbox_inhalt_erfolgsmeldung_Artikeluebernahme As String = String.Empty
    Public lang_bausatzfinderForm_button_name_bausaetzeAktualisieren As String = String.Empty
    Public lang_bausatzfinderForm_button_name_alleAusgewaehltenArtikelInDenSammelkorbUebernehmen As String = String.Empty
    Public lang_bausatzfinderForm_datagrid_column_name_verfuegbareBausatzdateien As String = String.Empty
    Public lang_bausatzfinderForm_datagrid_column_name_artikelnummer As String = String.Empty
    ''' <summary>
    ''' The item name is spelled "bezeichung" here and in bezeichungMetaDaten below. Use it exactly
    ''' as written, since any reader of the field refers to this spelling.
    ''' </summary>
    Public lang_bausatzfinderForm_datagrid_column_name_bezeichung As String = String.Empty
    Public lang_bausatzfinderForm_datagrid_column_name_menge As String = String.Empty
    Public lang_bausatzfinderForm_datagrid_column_name_produzentenartikelnummer As String = String.Empty
    Public lang_bausatzfinderForm_datagrid_column_name_bezeichungMetaDaten As String = String.Empty
    Public lang_bausatzfinderForm_datagrid_column_name_wertMetaDaten As String = String.Empty


    ''' <summary>
    ''' Buttons and datagrid column headings of bestellvorschlagForm. The area name starts with a
    ''' lowercase letter, unlike some later blocks; VB matching ignores case, so both spellings
    ''' refer to the same field.
    ''' </summary>
    Public lang_bestellvorschlagForm_button_name_onlineScanBestellvorschlaegeLaden As String = String.Empty
    Public lang_bestellvorschlagForm_button_name_bestellvorschlaegeLoeschen As String = String.Empty
    Public lang_bestellvorschlagForm_button_name_ladenUndLoeschen As String = String.Empty
    Public lang_bestellvorschlagForm_button_name_nurLaden As String = String.Empty
    Public lang_bestellvorschlagForm_datagrid_column_name_name As String = String.Empty
    Public lang_bestellvorschlagForm_datagrid_column_name_erstellungsdatum As String = String.Empty
    Public lang_bestellvorschlagForm_datagrid_column_name_anzahlDerPositionen As String = String.Empty
    Public lang_bestellvorschlagForm_datagrid_column_name_Dateipfad As String = String.Empty

    ''' <summary>
    ''' Labels, buttons and two sets of datagrid column headings for
    ''' UebermittelteAuftraegeAnzeigenForm. The first four columns and the last four carry different
    ''' item names but share one column_name prefix.
    ''' </summary>
    Public lang_UebermittelteAuftraegeAnzeigenForm_label_name_auftraege As String = String.Empty
    Public lang_UebermittelteAuftraegeAnzeigenForm_label_name_position As String = String.Empty
    Public lang_UebermittelteAuftraegeAnzeigenForm_button_name_auftragInSammelkorbLaden As String = String.Empty
    Public lang_UebermittelteAuftraegeAnzeigenForm_button_name_auftragAusListeLoeschen As String = String.Empty
    Public lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_kommission As String = String.Empty
    Public lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_datum As String = String.Empty
    Public lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_information As String = String.Empty
    Public lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_positionen As String = String.Empty
    Public lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_bezeichnung As String = String.Empty
    Public lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_artikelnummer As String = String.Empty
    Public lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_menge As String = String.Empty
    Public lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_GelieferteMenge As String = String.Empty

    ''' <summary>
    ''' Group boxes, labels, buttons and a checkbox of programmeinstellungenForm.
    ''' </summary>
    Public lang_programmeinstellungenForm_groupBox_name_pfadEinstellungen As String = String.Empty
    Public lang_programmeinstellungenForm_groupBox_name_logoEinstellungen As String = String.Empty
    Public lang_programmeinstellungenForm_groupBox_name_proxy As String = String.Empty
    Public lang_programmeinstellungenForm_groupBox_name_proxyEinstellungen As String = String.Empty
    Public lang_programmeinstellungenForm_groupBox_name_benutzerdaten As String = String.Empty
    Public lang_programmeinstellungenForm_groupBox_name_weitereEinstellungen As String = String.Empty
    Public lang_programmeinstellungenForm_label_name_hauptpfad As String = String.Empty
    Public lang_programmeinstellungenForm_label_name_logoAnAus As String = String.Empty
    Public lang_programmeinstellungenForm_label_name_proxyAnAus As String = String.Empty
    Public lang_programmeinstellungenForm_label_name_proxyAdresse As String = String.Empty
    Public lang_programmeinstellungenForm_label_name_port As String = String.Empty
    Public lang_programmeinstellungenForm_label_name_benutzerAnAus As String = String.Empty
    Public lang_programmeinstellungenForm_label_name_benutzername As String = String.Empty
    Public lang_programmeinstellungenForm_label_name_passwort As String = String.Empty
    Public lang_programmeinstellungenForm_label_name_domaen As String = String.Empty
    ''' <summary>
    ''' This identifier contains the non-ASCII character Ü. VB accepts it, but the source file must
    ''' be saved and read in an encoding that preserves it, or the name changes and every reference
    ''' to it stops compiling.
    ''' </summary>
    Public lang_programmeinstellungenForm_label_name_EinstellungenAusInternetExplorerÜbernehmen As String = String.Empty
    Public lang_programmeinstellungenForm_button_name_logoWaehlen As String = String.Empty
    Public lang_programmeinstellungenForm_button_name_speichern As String = String.Empty
    ''' <summary>
    ''' The only field in this block with the _checkbox_ kind segment, and it has no _name_ segment
    ''' before the item.
    ''' </summary>
    Public lang_programmeinstellungenForm_checkbox_Pseudo_zulassen As String = String.Empty

    ''' <summary>
    ''' Text of bht300einstellungenForm.
    ''' </summary>
    Public lang_bht300einstellungenForm_label_name_name As String = String.Empty
    Public lang_bht300einstellungenForm_label_name_comportWaehlen As String = String.Empty
    Public lang_bht300einstellungenForm_label_name_weitereEinstellungen As String = String.Empty
    Public lang_bht300einstellungenForm_label_name_scannersystemAnAus As String = String.Empty
    Public lang_bht300einstellungenForm_label_name_scanmengeMitVerpackungseinheitMultiplizieren As String = String.Empty
    Public lang_bht300einstellungenForm_button_name_speichern As String = String.Empty

    ''' <summary>
    ''' Text of belsaroZugangsverwaltungForm, including a groupbox entry, two buttons and three grid
    ''' column headings.
    ''' </summary>
    Public lang_belsaroZugangsverwaltungForm_label_name_belsaroZugangsverwaltung As String = String.Empty
    Public lang_belsaroZugangsverwaltungForm_label_name_name As String = String.Empty
    Public lang_belsaroZugangsverwaltungForm_label_name_benutzername As String = String.Empty
    Public lang_belsaroZugangsverwaltungForm_label_name_vbhkundennummer As String = String.Empty
    Public lang_belsaroZugangsverwaltungForm_label_name_passwort As String = String.Empty
    Public lang_belsaroZugangsverwaltungForm_groupbox_name_zugangHinzufuegen As String = String.Empty
    Public lang_belsaroZugangsverwaltungForm_button_name_markiertenZugangloeschen As String = String.Empty
    Public lang_belsaroZugangsverwaltungForm_button_name_hinzufuegen As String = String.Empty
    Public lang_belsaroZugangsverwaltungForm_datagrid_column_name_name As String = String.Empty
    Public lang_belsaroZugangsverwaltungForm_datagrid_column_name_kundennummer As String = String.Empty
    Public lang_belsaroZugangsverwaltungForm_datagrid_column_name_benutzername As String = String.Empty

    ''' <summary>
    ''' Buttons and grid column headings of BHT300ArtikelAnzeigeForm. The area prefix differs only
    ''' in casing from the bht300einstellungenForm block above, and the two blocks have no shared
    ''' fields.
    ''' </summary>
    Public lang_BHT300ArtikelAnzeigeForm_button_name_speichern As String = String.Empty
    Public lang_BHT300ArtikelAnzeigeForm_button_name_hinzufuegen As String = String.Empty
    Public lang_BHT300ArtikelAnzeigeForm_datagrid_column_name_Bezeichnung As String = String.Empty
    Public lang_BHT300ArtikelAnzeigeForm_datagrid_column_name_Artikelnummer As String = String.Empty
    Public lang_BHT300ArtikelAnzeigeForm_datagrid_column_name_VPE As String = String.Empty
    Public lang_BHT300ArtikelAnzeigeForm_datagrid_column_name_Mengeneinheit As String = String.Empty
    Public lang_BHT300ArtikelAnzeigeForm_datagrid_column_name_Bestellmenge As String = String.Empty

    ''' <summary>
    ''' Text for MengeneingabeForm.
    ''' </summary>
    Public lang_MengeneingabeForm_label_name_Verpackungseinheit As String = String.Empty
    Public lang_MengeneingabeForm_label_name_Bestellmenge As String = String.Empty
    ''' <summary>
    ''' These two button entries are named with the _label_button_ segment rather than
    ''' _button_name_, so searches for the usual button pattern miss them.
    ''' </summary>
    Public lang_MengeneingabeForm_label_button_ok As String = String.Empty
    Public lang_MengeneingabeForm_label_button_abbrechen As String = String.Empty


    ''' <summary>
    ''' Labels and buttons for PseudoartikelEingabeForm.
    ''' </summary>
    Public lang_PseudoartikelEingabeForm_label_name_ArtikelHinzufuegen As String = String.Empty
    Public lang_PseudoartikelEingabeForm_label_name_Artikelnummer As String = String.Empty
    Public lang_PseudoartikelEingabeForm_label_name_Artikelbeschreibung As String = String.Empty
    Public lang_PseudoartikelEingabeForm_label_name_Menge As String = String.Empty
    Public lang_PseudoartikelEingabeForm_button_name_hinzufuegen As String = String.Empty
    Public lang_PseudoartikelEingabeForm_button_name_abbrechen As String = String.Empty

    ''' <summary>
    ''' Text for ScannerArtikeldatenWerdenVerarbeitetForm, a label and a button.
    ''' </summary>
    Public lang_ScannerArtikeldatenWerdenVerarbeitetForm_label_name_ScannerdatenWerdenVerarbeitet As String = String.Empty
    Public lang_ScannerArtikeldatenWerdenVerarbeitetForm_button_name_Abbrechen As String = String.Empty

    ''' <summary>
    ''' Text for BestellvorschlagSpeichernForm.
    ''' </summary>
    Public lang_BestellvorschlagSpeichernForm_label_name_NameBestellvorschlag As String = String.Empty
    Public lang_BestellvorschlagSpeichernForm_button_name_abbrechen As String = String.Empty
    Public lang_BestellvorschlagSpeichernForm_button_name_weiter As String = String.Empty

    ''' <summary>
    ''' Two label entries for LieferanschriftWaehlenForm.
    ''' </summary>
    Public lang_LieferanschriftWaehlenForm_label_name_Waehlen As String = String.Empty
    Public lang_LieferanschriftWaehlenForm_label_name_WaehlenUndAlsStandardSpeichern As String = String.Empty

    ''' <summary>
    ''' Text for WaitForm.
    ''' </summary>
    Public lang_WaitForm_label_name_KstWerdenGeladen As String = String.Empty
    Public lang_WaitForm_label_name_Abbrechen As String = String.Empty

    ''' <summary>
    ''' Labels and column headings for ZugangWaehlenForm. The column entries here use a capitalised
    ''' _Column_name_ segment.
    ''' </summary>
    Public lang_ZugangWaehlenForm_label_name_Ueberschrift As String = String.Empty
    Public lang_ZugangWaehlenForm_label_name_Name As String = String.Empty
    Public lang_ZugangWaehlenForm_label_name_Weiter As String = String.Empty
    Public lang_ZugangWaehlenForm_Column_name_Name As String = String.Empty
    Public lang_ZugangWaehlenForm_Column_name_Kundennummer As String = String.Empty

    ''' <summary>
    ''' Labels of SortimenteAnzeigenForm.
    ''' </summary>
    Public lang_SortimenteAnzeigenForm_label_name_Name As String = String.Empty
    Public lang_SortimenteAnzeigenForm_label_name_SortimenteAktualisieren As String = String.Empty
    Public lang_SortimenteAnzeigenForm_label_name_SortimentDruckenBarcode As String = String.Empty
    Public lang_SortimenteAnzeigenForm_label_name_AlleArtikelInArtikelDBLaden As String = String.Empty
    Public lang_SortimenteAnzeigenForm_label_name_AlleArtikelInSammelkorbLaden As String = String.Empty
    ''' <summary>
    ''' Column headings of SortimenteAnzeigenForm, named with the _label_Column_ segment and no
    ''' _name_ part.
    ''' </summary>
    Public lang_SortimenteAnzeigenForm_label_Column_Name As String = String.Empty
    Public lang_SortimenteAnzeigenForm_label_Column_Sortimentsnummer As String = String.Empty
    Public lang_SortimenteAnzeigenForm_label_Column_Artikelbezeichnung As String = String.Empty
    Public lang_SortimenteAnzeigenForm_label_Column_BELSAROArtikelnummer As String = String.Empty
    Public lang_SortimenteAnzeigenForm_label_Column_Verpackungseinheit As String = String.Empty
    Public lang_SortimenteAnzeigenForm_label_Column_Mengeneinheit As String = String.Empty
    Public lang_SortimenteAnzeigenForm_label_Column_ProduzentenArtikelnummer As String = String.Empty
    Public lang_SortimenteAnzeigenForm_label_Column_KZ As String = String.Empty

    ''' <summary>
    ''' Text for WaitSortimentLadenForm.
    ''' </summary>
    Public lang_WaitSortimentLadenForm_label_name_Aktualisieren As String = String.Empty
    Public lang_WaitSortimentLadenForm_label_name_Abbrechen As String = String.Empty

    ''' <summary>
    ''' Text grouped under the Drucken area. Unlike the form blocks, these names carry no kind
    ''' segment such as label or button.
    ''' </summary>
    Public lang_Drucken_Menge As String = String.Empty
    Public lang_Drucken_Artikelnummer As String = String.Empty
    Public lang_Drucken_Bezeichnung As String = String.Empty
    Public lang_Drucken_Preis As String = String.Empty
    Public lang_Drucken_Preiseinheit As String = String.Empty
    Public lang_Drucken_titel As String = String.Empty
    ''' <summary>
    ''' seite and von are kept as two separate fields rather than one formatted string, so any text
    ''' built from them depends on the reader joining them in the right order.
    ''' </summary>
    Public lang_Drucken_seite As String = String.Empty
    Public lang_Drucken_von As String = String.Empty
    Public lang_Drucken_Barcode As String = String.Empty
    Public lang_Drucken_ProduzentenArtikelnummer As String = String.Empty
    ''' <summary>
    ''' The four _Dateiname_ entries sit alongside the other Drucken strings. Like every lang_
    ''' field, each stays empty until assigned.
    ''' </summary>
    Public lang_Drucken_Dateiname_Artikelliste As String = String.Empty
    Public lang_Drucken_Dateiname_Barcodeliste As String = String.Empty
    Public lang_Drucken_Dateiname_Katalog As String = String.Empty
    Public lang_Drucken_Dateiname_Etiketten As String = String.Empty

    ''' <summary>
    ''' Single entry for the Dialoge area.
    ''' </summary>
    Public lang_Dialoge_SpeichernUnter As String = String.Empty

    ''' <summary>
    ''' Message texts under the lang_messages_ prefix. They are split into several runs by blank
    ''' lines, but all of them are ordinary independent fields of the same module.
    ''' </summary>
    Public lang_messages_keineArtikelHinzufuegenDatenWerdenVerarbeitet As String = String.Empty
    Public lang_messages_SieHabenEinenZuschnittartikelGewaehlt As String = String.Empty
    Public lang_messages_MochtenSieDenArtikelZuschneidenLassen As String = String.Empty
    Public lang_messages_ErsteLieferadresseGewaehlt As String = String.Empty
    Public lang_messages_Gesamtwert As String = String.Empty
    Public lang_messages_GesamtAuftragswert As String = String.Empty
    Public lang_messages_AuftragErfolgreichUebermittelt As String = String.Empty
    Public lang_messages_SammelkorbPruefen As String = String.Empty
    Public lang_messages_KommissionEingeben As String = String.Empty
    Public lang_messages_KeineArtikelVorhanden As String = String.Empty
    Public lang_messages_LieferadressePruefen As String = String.Empty
    Public lang_messages_FolgendeArtikelKonntenNicht As String = String.Empty
    Public lang_messages_BestellvorschlagKonnteNichtGeloeschtWerden As String = String.Empty
    Public lang_messages_AuftragErfolgreichAlsOfflineWarenkorbGespeichert As String = String.Empty

    ''' <summary>
    ''' The identifier contains "Inbekannt" as written. References to this field must use that exact
    ''' spelling.
    ''' </summary>
    Public lang_messages_ArtikelnummerInbekanntMoechtenSieDenArtikelDennochHinzufuegen As String = String.Empty
    Public lang_messages_ArtikelnummerNichtGefunden As String = String.Empty
    Public lang_messages_ArtikelMehrfachAuswahl As String = String.Empty
    Public lang_messages_Abbruch As String = String.Empty
    Public lang_messages_WennSieAbbrechenWirdKeinArtikelUebernommen As String = String.Empty
    Public lang_messages_BitteRichtigeMengeEingeben As String = String.Empty
    Public lang_messages_ScannerdatenGehenVerloren As String = String.Empty
    Public lang_messages_BitteEingabePruefenAlleFelderMuessenGefuelltSein As String = String.Empty

    ''' <summary>
    ''' Further lang_messages_ entries, continuing the same flat naming.
    ''' </summary>
    Public lang_messages_EineGueltigeMengeEingeben As String = String.Empty
    Public lang_messages_BestellvorschlagKonnteNichtGeladenWerden As String = String.Empty
    Public lang_messages_ErstEinenNamenEingeben As String = String.Empty

    ''' <summary>
    ''' Last run of lang_messages_ entries.
    ''' </summary>
    Public lang_messages_BitteDenStammordnerWaehlen As String = String.Empty
    Public lang_messages_BitteLogoWaehlen As String = String.Empty
    Public lang_messages_BitteZugangsdatenPruefen As String = String.Empty
    Public lang_messages_AlleArtikelInDBKopieren As String = String.Empty
    Public lang_messages_ArtikelDatenbankKopieren As String = String.Empty
    Public lang_messages_ArtikelHinzugefuegt As String = String.Empty
    Public lang_messages_KeinBenutzerGewaehlt As String = String.Empty

    ''' <summary>
    ''' Text for the ArtikelImportConfig area. Its kind segments are capitalised (Label,
    ''' Radiobutton, Button) and come without a _name_ part.
    ''' </summary>
    Public lang_ArtikelImportConfig_FormUeberschrift As String = String.Empty
    Public lang_ArtikelImportConfig_Label_Gespeicherte_Einstellungen As String = String.Empty
    Public lang_ArtikelImportConfig_Label_Datei_Zeichencodierung As String = String.Empty
    Public lang_ArtikelImportConfig_Label_Trennzeichen As String = String.Empty
    Public lang_ArtikelImportConfig_Radiobutton_Artikeldatenbank As String = String.Empty
    Public lang_ArtikelImportConfig_Radiobutton_Sammelkorb As String = String.Empty
    Public lang_ArtikelImportConfig_Label_Datenbankfelder As String = String.Empty
    Public lang_ArtikelImportConfig_Label_Dateifelder As String = String.Empty
    Public lang_ArtikelImportConfig_Label_Zusammenfuehrungen As String = String.Empty
    Public lang_ArtikelImportConfig_Button_Zusammenfuehren As String = String.Empty
    Public lang_ArtikelImportConfig_Button_DatenimportSpeichern As String = String.Empty
    Public lang_ArtikelImportConfig_Button_DatenimportStarten As String = String.Empty
    Public lang_ArtikelImportConfig_Button_DateiWaehlen As String = String.Empty

    ''' <summary>
    ''' ArtikelImportConfig entries under the Texte kind segment, kept separate from the Label and
    ''' Button entries above.
    ''' </summary>
    Public lang_ArtikelImportConfig_Texte_DateiWaehlen As String = String.Empty
    Public lang_ArtikelImportConfig_Texte_nichtAlleArtikel As String = String.Empty
    Public lang_ArtikelImportConfig_Texte_GebenSieEinenNamenEin As String = String.Empty
    Public lang_ArtikelImportConfig_Texte_Einstellungsname As String = String.Empty
    Public lang_ArtikelImportConfig_Texte_EinstellungWirklichLoeschen As String = String.Empty
    Public lang_ArtikelImportConfig_Texte_Datenbankfeld As String = String.Empty
    Public lang_ArtikelImportConfig_Texte_Dateifeld As String = String.Empty
    Public lang_ArtikelImportConfig_Texte_Auftragsart As String = String.Empty

    ''' <summary>
    ''' More startform entries declared far from the main startform block. Searching only the top of
    ''' the module will not find them.
    ''' </summary>
    Public lang_startform_button_name_Import As String = String.Empty
    Public lang_startform_button_name_Import_KlaesZubehoer As String = String.Empty
    ''' <summary>
    ''' The only field with an _OpenDialog_ kind segment.
    ''' </summary>
    Public lang_startform_OpenDialog_name_Import_KlaesZubehoer As String = String.Empty
    ''' <summary>
    ''' Uses the area lang_bausaetze, which is distinct from both lang_bausatzfinder and
    ''' lang_bausatzfinderForm above.
    ''' </summary>
    Public lang_bausaetze_msgbox_es_gibt_neue_Bausaetze As String = String.Empty


    ''' <summary>
    ''' Three further startform entries that follow no _kind_name_ segment.
    ''' </summary>
    Public lang_startform_Artikelimport_in_Kundenartikeldatenbank As String = String.Empty
    Public lang_startform_Artikelimport_Voreingestellte_Importe As String = String.Empty
    Public lang_startform_csv_Datei As String = String.Empty

    ''' <summary>
    ''' Additional kundenArtikeldatenbank column headings declared apart from the first column
    ''' block. Beschreibung and Kennzeichen here are different fields from bezeichnung and
    ''' artikelkennzeichen there.
    ''' </summary>
    Public lang_startform_kundenArtikeldatenbank_column_name_LiefArtNr As String = String.Empty
    Public lang_startform_kundenArtikeldatenbank_column_name_Beschreibung As String = String.Empty
    Public lang_startform_kundenArtikeldatenbank_column_name_EigenArtNr As String = String.Empty
    Public lang_startform_kundenArtikeldatenbank_column_name_Kennzeichen As String = String.Empty
    ''' <summary>
    ''' Single entry for the artikelbildanzeigen area.
    ''' </summary>
    Public lang_artikelbildanzeigen_drucken As String = String.Empty

End Module
