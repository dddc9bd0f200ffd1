' Sets the visible texts of Startform from language string variables and holds separate print
' paging counters for each print layout. The constructor builds the designer controls, and
' spracheLadenStartform then writes group box captions, labels, radio buttons, print document
' names, menu entries and grid column headers from the lang_ values. It must therefore run after
' InitializeComponent, and it can be run again whenever those values change. The counter fields
' start at zero or False and are private to Startform; neither the constructor nor
' spracheLadenStartform reads or advances them.
Imports System.IO.FileStream
Imports System.Data.OleDb
Imports Microsoft.Win32
Imports System.Drawing.Printing
Imports System.IO.IsolatedStorage

Partial Public Class Startform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both flags start False and are not touched by the constructor or by spracheLadenStartform.
    ''' </summary>
    Private PreisLieferzeitAbfrageAktiv As Boolean = False
    Private SortimenteAbfragen As Boolean = False
    ''' <summary>
    ''' This first group of four counters, like each of the three groups below it, keeps its own
    ''' position, total, page count and current page. Because every print kind has separate fields,
    ''' paging one document leaves the values of another unchanged.
    ''' </summary>
    Private DruckerPositionszaehler As Integer = 0                              'Variable, die auf der aktuellen Position im Drucken steht
    Private DruckerPositionGesamtAnzahl As Integer = 0                          'Variable, die die Gesamtpositionen angibt
    Private DruckerSeitenAnzahl As Integer = 0                                  'Variable, die die Gesamtseiten angibt
    Private DruckerSeite As Integer = 0                                         'Variable, die die aktuelle Seite angibt
    Private DruckerBestellungJaNein As Boolean = False
    Private DruckerBarcodelistePositionszaehler As Integer = 0                  'Variable, die auf der aktuellen Position im Drucken steht, für Bestellliste
    Private DruckerBarcodelistePositionGesamtAnzahl As Integer = 0              'Variable, die die Gesamtpositionen der Bestellliste angibt
    Private DruckerBarcodelisteSeitenAnzahl As Integer = 0                      'Variable, die die Gesamtseiten der Bestellliste angibt
    Private DruckerBarcodelisteSeite As Integer = 0                             'Variable, die die aktuelle Seite der Bestellliste angibt            
    ''' <summary>
    ''' Public, so code outside the form can switch this caption; it starts as "Menge".
    ''' </summary>
    Public DruckerBarcodelisteVPEMenge As String = "Menge"                        'Variable für den Barcodeausdruck Menge oder Anz VPE 
    Private DruckerStandardEtikettPositionszaehler As Integer = 0               'Variable, die auf der aktuellen Position im Drucken steht, für Etiketten
    Private DruckerStandardEtikettPositionGesamtAnzahl As Integer = 0           'Variable, die die Gesamtpositionen der Etiketten angibt
    Private DruckerStandardEtikettSeitenAnzahl As Integer = 0                   'Variable, die die Gesamtseiten der Etiketten angibt
    Private DruckerStandardEtikettSeite As Integer = 0                          'Variable, die die aktuelle Seite der Etiketten angibt           
    Private DruckerKatalogPositionszaehler As Integer = 0                  'Variable, die auf der aktuellen Position im Drucken steht, für Katalog
    Private DruckerKatalogPositionGesamtAnzahl As Integer = 0              'Variable, die die Gesamtpositionen des Katalogs angibt
    Private DruckerKatalogSeitenAnzahl As Integer = 0                      'Variable, die die Gesamtseiten des Katalogs angibt
    Private DruckerKatalogSeite As Integer = 0                             'Variable, die die aktuelle Seite des Katalogs angibt  
    ''' <summary>
    ''' Both strings start as String.Empty rather than Nothing, so string operations on them do not
    ''' throw a null reference before a real value is assigned.
    ''' </summary>
    Private BELSAROAuftragsnummer As String = String.Empty                          'Variable für BELSARO Auftragsnummer
    Private gesamtpreisAlsAnzeige As String = String.Empty

    ''' <summary>
    ''' InitializeComponent creates and wires the designer controls, so it has to run before
    ''' anything touches them. This includes spracheLadenStartform, whose assignments would
    ''' otherwise hit Nothing references.
    ''' </summary>
    Sub New()
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

    End Sub
    ''' <summary>
    ''' Only assigns Text, DocumentName and HeaderText values and reads nothing back. Repeated calls
    ''' are harmless and simply relabel the form with whatever the lang_ variables hold at that
    ''' moment.
    ''' </summary>
    Public Sub spracheLadenStartform()
        ' Captions are matched to controls by name, not by number order: GroupBox3 receives the
        ' order caption before GroupBox1 and GroupBox2 get theirs.
        GroupBox3.Text = lang_startform_grpBox_name_auftrag
        GroupBox1.Text = lang_startform_grpBox_name_kundenArtikeldatenbank
        GroupBox2.Text = lang_startform_grpBox_name_kopfdaten
        GroupBox4.Text = lang_startform_grpBox_name_lieferanschrift
        GroupBox5.Text = lang_startform_grpBox_name_sammelkorb
        Label2.Text = lang_startform_label_name_kommission
        Label1.Text = lang_startform_label_name_wunschliefertermin
        Label3.Text = lang_startform_label_name_interneAuftragsbemerkung
        ' Only the caption is set here; the checked state of the checkbox is left as it is.
        CheckBoxTeillieferung.Text = lang_startform_label_name_teillieferungErlaubt
        Label4.Text = lang_startform_label_name_name
        Label5.Text = lang_startform_label_name_name2
        Label6.Text = lang_startform_label_name_strasseNr
        Label7.Text = lang_startform_label_name_plzOrt
        Label9.Text = lang_startform_label_name_land
        Label8.Text = lang_startform_label_name_nameTelefonnummer
        RadioButtonTour.Text = lang_startform_label_name_belsaroTour
        RadioButtonPaketdienst.Text = lang_startform_label_name_paketdienst
        LinkLabelLieferanschriftwaehlen.Text = lang_startform_label_name_lieferanschriftwaehlen

        'Drucken_Dateiname
        PrintDocumentListe.DocumentName = lang_Drucken_Dateiname_Artikelliste
        ' DocumentName is the job name that the print queue and print dialogs show for each
        ' PrintDocument.
        PrintDocumentBarcodeliste.DocumentName = lang_Drucken_Dateiname_Barcodeliste
        PrintDocumentKatalogStandard.DocumentName = lang_Drucken_Dateiname_Katalog
        PrintDocumentEtikettMitPreis.DocumentName = lang_Drucken_Dateiname_Etiketten
        ' All three label layouts get the same document name, so their print jobs cannot be told
        ' apart by name.
        PrintDocumentEtiketten105x35.DocumentName = lang_Drucken_Dateiname_Etiketten
        PrintDocumentStandardEtikett.DocumentName = lang_Drucken_Dateiname_Etiketten

        'Menüleiste
        ToolStripDropDownButton5.Text = lang_startform_button_name_artikelHinzufuegen
        ToolStripDropDownButton1.Text = lang_startform_button_name_gespeicherteArtikeldatenUndListen
        SortimenteToolStripMenuItem.Text = lang_startform_button_name_belsaroSortimenteAnzeigen
        ArtikelgruppenBausätzeToolStripMenuItem.Text = lang_startform_button_name_bausatzfinder
        BestellvorschlagLadenToolStripMenuItem.Text = lang_startform_button_name_bestellvorschlaegeAnzeigenUndLaden
        ÜbermittelteAufträgeAnzeigemToolStripMenuItem.Text = lang_startform_button_name_uebermittelteAuftraegeAnzeigen
        ImportToolStripMenuItem1.Text = lang_startform_button_name_Import
        KlaeszubehoerlistenToolStripMenuItem.Text = lang_startform_button_name_Import_KlaesZubehoer
        ArtikelimportInKundenartikeldatenbankToolStripMenuItem.Text = lang_startform_Artikelimport_in_Kundenartikeldatenbank
        ToolStripMenuItemVoreingestellteImporte.Text = lang_startform_Artikelimport_Voreingestellte_Importe

        ' The settings button and its entries are handled here, followed by the portal button.
        ToolStripDropDownButton2.Text = lang_startform_button_name_einstellungen
        KostenstellenLieferadressenLadenToolStripMenuItem.Text = lang_startform_button_name_kostenstellenLieferadressenAktualisieren
        BHT300ScannereinstellungenToolStripMenuItem.Text = lang_startform_button_name_bht300Einstellungen
        BELSAROZugangsdatenToolStripMenuItem.Text = lang_startform_button_name_belsaroZugangsdaten
        EinstellungenToolStripMenuItem.Text = lang_startform_button_name_einstellungenUntermenue
        ProgrammupdateToolStripMenuItem.Text = lang_startform_button_name_programmupdate
        ToolStripDropDownButton4.Text = lang_startform_button_name_belsaroKundenportal


        ' The split button holds the collection basket actions: submitting, submitting and
        ' printing, checking price and delivery, and the markup calculator.
        ToolStripSplitButton1.Text = lang_startform_button_name_sammelkorbFunktionen
        ToolStripMenuItemAuftragÜbermitteln.Text = lang_startform_button_name_sammelkorbAlsAuftragZurBelsaroUebermitteln
        AuftragZurVBHÜbermittelnUndDruckenToolStripMenuItem.Text = lang_startform_button_name_sammelkorbAlsAuftragZurBelsaroUebermittelnUndDrucken
        ToolStripMenuItemPreisUndLieferzeitPruefen.Text = lang_startform_button_name_preisLiefermengePruefen
        AufschlagsrechnerFürPreisfeldToolStripMenuItem.Text = lang_startform_button_name_AufschlagrechnerFuerPreisspalte

        ' The save-as-suggestion entry is a submenu, so it gets its own caption before its two
        ' child entries do.
        AuftragAlsBestellvorschlagSpeichernToolStripMenuItem.Text = lang_startform_button_name_SammelkorbAlsBestellvorschlagSpeichern
        AlsBestellvorschlagSpeichernToolStripMenuItem.Text = lang_startform_button_name_SammelkorbAlsBestellvorschlagSpeichern_standardAlsBestellvorschlagSpeichern
        OnlineAlsBELSARO24BestellvorschlagSpeichernToolStripMenuItem.Text = lang_startform_button_name_SammelkorbAlsBestellvorschlagSpeichern_onlineAlsBelsaro24BestellvoschlagSpeichern
        SammelkorbDruckenToolStripMenuItem.Text = lang_startform_button_name_SammelkorbDrucken
        ListeDruckenToolStripMenuItem.Text = lang_startform_button_name_SammelkorbDrucken_liste
        BarcodelisteDruckenToolStripMenuItem.Text = lang_startform_button_name_SammelkorbDrucken_barcodeliste
        KatalogseiteDruckenToolStripMenuItem.Text = lang_startform_button_name_SammelkorbDrucken_katalogseite
        EtikettenDruckenToolStripMenuItem.Text = lang_startform_button_name_SammelkorbDrucken_etiketten
        ' The three label variants are children of EtikettenDruckenToolStripMenuItem and take
        ' distinct strings, even though their print documents share one name.
        BELSAROStandardToolStripMenuItem.Text = lang_startform_button_name_SammelkorbDrucken_etiketten_vbhstandard
        BELSAROStandardMitPreisToolStripMenuItem.Text = lang_startform_button_name_SammelkorbDrucken_etiketten_vbhstandardMitPreis
        BELSAROEtikett105X35ToolStripMenuItem.Text = lang_startform_button_name_SammelkorbDrucken_etiketten_belsaroGross
        AuftragLöschenToolStripMenuItem.Text = lang_startform_button_name_SammelkorbLoeschen
        ' The quick-submit toolbar button uses its own string instead of reusing the submit menu
        ' entry's text.
        ToolStripButton1.Text = lang_startform_button_name_SammelkorbAlsauftragUebermittelnSchnellButton

        'Spaltenüberschriften
        Try

            ' The header assignments run inside a Try whose Catch is empty. If one assignment
            ' throws, the remaining headers keep their previous text and no message appears, while
            ' every caption set above the Try is already applied.
            BestellmengeDataGridViewTextBoxColumn.HeaderText = lang_startform_sammelkorb_column_name_bestMenge
            LieferbareMenge.HeaderText = lang_startform_sammelkorb_column_name_liefMenge
            BezeichnungkurzDataGridViewTextBoxColumn1.HeaderText = lang_startform_sammelkorb_column_name_bezeichnung
            Preis.HeaderText = lang_startform_sammelkorb_column_name_preis
            Preisdimension.HeaderText = lang_startform_sammelkorb_column_name_preisdimension
            BELSAROInformation.HeaderText = lang_startform_sammelkorb_column_name_belsaroInformation
            BELSAROArtikelnummerDataGridViewTextBoxColumn1.HeaderText = lang_startform_sammelkorb_column_name_belsaroArtikelnummer
            ProduzentenArtikelnummer.HeaderText = lang_startform_sammelkorb_column_name_produzentenartikelnummer
            MngEn.HeaderText = lang_startform_sammelkorb_column_name_mengeneinheit

            ' From this point on, the headers belong to the customer article database grid rather
            ' than to the collection basket grid.
            ArtikelbildDataGridViewImageColumn.HeaderText = lang_startform_kundenArtikeldatenbank_column_name_artikelbild
            BezeichnungKurz.HeaderText = lang_startform_kundenArtikeldatenbank_column_name_bezeichnung
            BELSAROArtikelnummerDataGridViewTextBoxColumn.HeaderText = lang_startform_kundenArtikeldatenbank_column_name_belsaroArtikelnummer
            VerpackungseinheitDataGridViewTextBoxColumn.HeaderText = lang_startform_kundenArtikeldatenbank_column_name_vpe
            MengeneinheitDataGridViewTextBoxColumn.HeaderText = lang_startform_kundenArtikeldatenbank_column_name_mengeneinheit
            EANDataGridViewTextBoxColumn.HeaderText = lang_startform_kundenArtikeldatenbank_column_name_ean
            ProduzentenArtikelnummerDataGridViewTextBoxColumn.HeaderText = lang_startform_kundenArtikeldatenbank_column_name_produzentenartikelnummer
            Lagerort.HeaderText = lang_startform_kundenArtikeldatenbank_column_name_lagerort
            Min.HeaderText = lang_startform_kundenArtikeldatenbank_column_name_min
            Max.HeaderText = lang_startform_kundenArtikeldatenbank_column_name_max
            Richtmenge.HeaderText = lang_startform_kundenArtikeldatenbank_column_name_richtmenge
            Artikelkennzeichen.HeaderText = lang_startform_kundenArtikeldatenbank_column_name_artikelkennzeichen
        Catch ex As Exception
        End Try
    End Sub
End Class
