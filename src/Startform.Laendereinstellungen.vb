' Adapts the start form to the country or variant key held in LaenderKennzeichen by switching on
' that string and applying a fixed set of control changes for each case. The German cases set the
' thread culture to de-DE and read My.Settings for the fixed commission text and the export menu
' item; the other cases hard-code their choices. Each case hides or shows menu items, toolbar
' buttons and group boxes, sets the commission field's maximum length, and hides columns in the
' Bestellpositionen and Artikel grids by column name. Some layout changes are absolute sizes, but
' others shift controls relative to where they already are. The result therefore depends on the
' designer layout and on the method running only once.
Partial Public Class Startform
    Inherits System.Windows.Forms.Form

#Region "Länderspezifische Einstellungen"


    ''' <summary>
    ''' Works only on the form's existing controls and returns nothing. A key that matches none of
    ''' the Case strings changes nothing, so the designer layout and the current culture stay as
    ''' they are. No case resets what an earlier call changed, and several cases move controls by
    ''' offsets such as -50 or -105 pixels. A second call would therefore shift those controls
    ''' again.
    ''' </summary>
    Private Sub laenderEinstellungen()

        ' Each Case compares against a whole literal string, so variant keys such as
        ' "BelgienSylevio" or "DeutschlandIntern" are separate cases. They do not fall back to
        ' "Belgien" or "Deutschland", and each carries its own full copy of the settings.
        Select Case LaenderKennzeichen

            ' Plain German variant. It keeps the designer layout and only adjusts the commission
            ' field, the export menu entry and a few hidden items.
            Case "Deutschland"

                'laendereinstellung Deutschland, usw. Deutschland ist das default programm
                Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("de-DE")

                ' With a fixed commission text switched on, the label shows that text, and the
                ' text box takes only the rest of a 20-character budget.
                If My.Settings.FesterKommissionstextAnAus = True Then
                    LabelKommissionFesterWert.Visible = True
                    LabelKommissionFesterWert.Text = My.Settings.FesterKommissionstextValue
                    ' The typed part is limited to what remains of 20 characters. For example, a
                    ' 6-character fixed text leaves MaxLength = 20 - 6 = 14, so fixed and typed
                    ' text together stay within 20. The fixed text must not be longer than 20
                    ' characters, because the MaxLength setter rejects negative values.
                    TextBoxKommission.MaxLength = 20 - My.Settings.FesterKommissionstextValue.Length
                    ' Right alignment is used only while the fixed label is shown. The Else branch
                    ' sets the alignment back to Left, so switching the setting off restores the
                    ' plain layout.
                    TextBoxKommission.TextAlign = HorizontalAlignment.Right
                Else
                    ' Without a fixed text, the full 20 characters are available to the user and
                    ' the label stays hidden.
                    LabelKommissionFesterWert.Visible = False
                    TextBoxKommission.MaxLength = 20
                    TextBoxKommission.TextAlign = HorizontalAlignment.Left
                End If

                ' The export menu entry simply follows the ExportfunktionAnAus user setting;
                ' nothing else in this case depends on it.
                If My.Settings.ExportfunktionAnAus = True Then
                    SammelkorbExportToolStripMenuItem.Visible = True
                Else
                    SammelkorbExportToolStripMenuItem.Visible = False
                End If

                ' These two entries are hidden in every case. ToolStripButtonAuftraegeVerwalten is
                ' made visible only in the ThemenShopMontage case below.
                OnlineAlsBELSARO24ScanbestellvorschlagSpeichernToolStripMenuItem.Visible = False
                ToolStripButtonAuftraegeVerwalten.Visible = False

                ' MngEn is hidden in most cases. Belgien, BelgienSylevio and Griechenland do not
                ' touch it, so it keeps its designer visibility there.
                MngEn.Visible = False

            ' Starts from the same culture, commission and export handling as plain Deutschland,
            ' then rebuilds much of the layout: larger toolbar icons, GroupBox6 in place of
            ' GroupBox4, a relabelled address box and fewer grid columns.
            Case "DeutschlandThemenShopMontage"
                'laendereinstellung Deutschland, usw. Deutschland ist das default programm
                Application.CurrentCulture = New System.Globalization.CultureInfo("de-DE")

                ' Same fixed-commission rule as the Deutschland case: 20 characters minus the
                ' fixed text's length.
                If My.Settings.FesterKommissionstextAnAus = True Then
                    LabelKommissionFesterWert.Visible = True
                    LabelKommissionFesterWert.Text = My.Settings.FesterKommissionstextValue
                    TextBoxKommission.MaxLength = 20 - My.Settings.FesterKommissionstextValue.Length
                    TextBoxKommission.TextAlign = HorizontalAlignment.Right
                Else
                    LabelKommissionFesterWert.Visible = False
                    TextBoxKommission.MaxLength = 20
                    TextBoxKommission.TextAlign = HorizontalAlignment.Left
                End If

                If My.Settings.ExportfunktionAnAus = True Then
                    SammelkorbExportToolStripMenuItem.Visible = True
                Else
                    SammelkorbExportToolStripMenuItem.Visible = False
                End If

                OnlineAlsBELSARO24ScanbestellvorschlagSpeichernToolStripMenuItem.Visible = False

                ' GroupBox6 takes over the place of the hidden GroupBox4. Visibility is set first,
                ' then the location is copied and the width recalculated.
                GroupBox4.Visible = False
                GroupBox6.Visible = True

                Dim x As Integer = GroupBox6.Size.Width

                ' Copies GroupBox4's top-left corner, so GroupBox6 appears exactly where the
                ' hidden box was.
                GroupBox6.Location = New Point(GroupBox4.Location.X, GroupBox4.Location.Y)

                ' The width is derived from two other group boxes and the height is kept. For
                ' example, if GroupBox3 is 900 wide and GroupBox2 is 350 wide, GroupBox6 becomes
                ' 900 - 350 - 20 = 530 pixels wide. The result depends on those boxes' sizes at
                ' the time of the call.
                GroupBox6.Size = New Size(GroupBox3.Size.Width - GroupBox2.Size.Width - 20, GroupBox6.Size.Height)

                ' Hides toolbar drop-downs and menu entries that this variant does not offer. The
                ' separators are hidden as well, so no empty divider lines are left behind.
                ToolStripDropDownButton4.Visible = False
                ToolStripDropDownButton1.Visible = False


                ' This is the only case that makes this toolbar button visible; every other case
                ' sets it to False.
                ToolStripButtonAuftraegeVerwalten.Visible = True
                KostenstellenLieferadressenLadenToolStripMenuItem.Visible = False
                BHT300ScannereinstellungenToolStripMenuItem.Visible = False
                ProgrammupdateToolStripMenuItem.Visible = False
                ToolStripSeparator4.Visible = False
                ToolStripSeparator3.Visible = False
                AuftragAlsBestellvorschlagSpeichernToolStripMenuItem.Visible = False
                ToolStripDropDownButton5.Visible = False
                ToolStripButtoneasyScanHomepage.Visible = False
                ToolStripDropDownButton2.Visible = False
                ' Partial delivery is hidden here. In DeutschlandIntern the same checkbox is
                ' explicitly enabled instead.
                CheckBoxTeillieferung.Visible = False

                MngEn.Visible = False

                ' Only this case replaces the title text stored in languageModule. The trailing
                ' "Version " stays part of the stored string.
                languageModule.lang_startform_titel = "easyOrder ihre Bestellplattform für schnelle und zuverlässige Qualität  -  Version "

                ' Overrides the designer caption of GroupBox1 with fixed German text, whatever
                ' culture or language handling applies elsewhere.
                GroupBox1.Text = "Artikelanzeige mit Filterfunktion"

                ' The strip is made 101 pixels tall to fit the 90-pixel images set on the next
                ' line, with a few pixels to spare.
                ToolStrip1.Size = New Size(ToolStrip1.Size.Width, 101)
                ' ImageScalingSize makes item images on this strip scale to 90 x 90. The buttons
                ' below get the same size so that each image fills its button.
                ToolStrip1.ImageScalingSize = New Size(90, 90)

                ' These are the five toolbar buttons this variant uses. They get the same 90 x 90
                ' size as the scaled images.
                ToolStripButtonAuftraegeVerwalten.Size = New Size(90, 90)
                ToolStripButtonEinstellungen.Size = New Size(90, 90)
                ToolStripButtonArtikelHinzufuegen.Size = New Size(90, 90)
                ToolStripButtonZugang.Size = New Size(90, 90)
                ToolStripButtonWebseite.Size = New Size(90, 90)

                ' Runs after ToolStrip1 has been resized and takes its width, so both strips stay
                ' equally wide. ToolStrip2 gets a fixed height of 30.
                ToolStrip2.Size = New Size(ToolStrip1.Size.Width, 30)

                ' Hides two more toolbar items that this variant does not use.
                ToolStripSplitButton1.Visible = False
                ToolStripButton1.Visible = False

                ' Left alignment and 25 pixels of left padding place the progress bar near the
                ' left edge of its strip, after the other left-aligned items.
                ToolStripProgressBarPreisLiferzeit.Alignment = ToolStripItemAlignment.Left
                ToolStripProgressBarPreisLiferzeit.Padding = New Padding(25, 0, 0, 0)
                ' A fixed width of 600 pixels, independent of the strip's own width.
                ToolStripProgressBarPreisLiferzeit.Width = 600

                ToolStripLabelPreisupdate.Alignment = ToolStripItemAlignment.Left

                ' Control.DefaultBackColor is the standard control background. Using it and
                ' removing the border makes the grid area look like the form's surface rather than
                ' a framed grid.
                DataGridViewBestellpositionen.BackgroundColor = DefaultBackColor
                DataGridViewBestellpositionen.BorderStyle = BorderStyle.None

                ' The desired-date picker and Label1 are both hidden here. Niederlande shows both,
                ' and Italien shows only the picker.
                DateTimePickerWunschLiefertermin.Visible = False
                Label1.Visible = False

                ' Gives Label3 a new caption; it is then moved together with the text box below
                ' it.
                Label3.Text = "Lieferadresse"

                ' Moves Label3 up by 50 and left by 3 pixels. The text box below moves up by the
                ' same 50, so the label keeps its place above the box.
                Label3.Location = New Point(Label3.Location.X - 3, Label3.Location.Y - 50)

                ' Moves the text box up by 50 pixels, the same offset as Label3.
                TextBoxAuftragsbemerkung.Location = New Point(TextBoxAuftragsbemerkung.Location.X, TextBoxAuftragsbemerkung.Location.Y - 50)
                ' The height grows by 70 while the top moves up by 50, so the bottom edge moves
                ' down by 20. For example, Y 300 with height 100 becomes Y 250 with height 170,
                ' and the bottom goes from 400 to 420.
                TextBoxAuftragsbemerkung.Size = New Size(TextBoxAuftragsbemerkung.Size.Width, TextBoxAuftragsbemerkung.Size.Height + 70)

                ' Disabled, the box still shows its text but the user cannot edit it.
                TextBoxAuftragsbemerkung.Enabled = False

                ' Columns are looked up by name. If any name is not in the grid, the access fails
                ' and the empty Catch swallows the error. Every column after the failing line then
                ' keeps its current visibility, so the order of these lines decides what still
                ' gets hidden.
                Try
                    DataGridViewArtikel.BackgroundColor = DefaultBackColor
                    DataGridViewArtikel.BorderStyle = BorderStyle.None
                    ' Each line hides one column of the article grid by its name. Only columns
                    ' present under exactly these names are affected.
                    DataGridViewArtikel.Columns("BeschreibungDataGridViewTextBoxColumn").Visible = False
                    DataGridViewArtikel.Columns("Lagerort").Visible = False
                    DataGridViewArtikel.Columns("Min").Visible = False
                    DataGridViewArtikel.Columns("Max").Visible = False
                    DataGridViewArtikel.Columns("Artikelkennzeichen").Visible = False
                    DataGridViewArtikel.Columns("EigeneArtikelnummerDataGridViewTextBoxColumn").Visible = False ' autoartikelnummer
                    DataGridViewArtikel.Columns("Richtmenge").Visible = False
                    DataGridViewArtikel.Columns("LieferantenArtikelnummer").Visible = False
                    DataGridViewArtikel.Columns("EANDataGridViewTextBoxColumn").Visible = False
                Catch

                End Try

            ' Internal German variant. It sets the culture and keeps the export setting but
            ' disables ordering controls instead of hiding them, so they stay visible and greyed.
            Case "DeutschlandIntern"
                'laendereinstellung Deutschland, usw. Deutschland ist das default programm
                Application.CurrentCulture = New System.Globalization.CultureInfo("de-DE")

                ' Always 20 here, because this case does not read FesterKommissionstextAnAus, does
                ' not show the fixed label and does not change the text alignment.
                TextBoxKommission.MaxLength = 20


                ' Transmitting an order, delivery type, desired date and ToolStripButton1 are all
                ' disabled. Only the partial-delivery checkbox is explicitly enabled.
                ToolStripMenuItemAuftragÜbermitteln.Enabled = False
                ToolStripButton1.Enabled = False
                RadioButtonPaketdienst.Enabled = False
                RadioButtonTour.Enabled = False
                DateTimePickerWunschLiefertermin.Enabled = False
                ' Enabled is set, not Visible. The checkbox keeps whatever visibility the designer
                ' gave it.
                CheckBoxTeillieferung.Enabled = True


                ' Hidden whatever the fixed-commission setting says, since this case never reads
                ' it.
                LabelKommissionFesterWert.Visible = False

                ' Only this case hides this access-data menu entry.
                BELSAROZugangsdatenToolStripMenuItem.Visible = False


                ' Same setting-driven export entry as in the other two German cases.
                If My.Settings.ExportfunktionAnAus = True Then
                    SammelkorbExportToolStripMenuItem.Visible = True
                Else
                    SammelkorbExportToolStripMenuItem.Visible = False
                End If


                OnlineAlsBELSARO24ScanbestellvorschlagSpeichernToolStripMenuItem.Visible = False
                ToolStripButtonAuftraegeVerwalten.Visible = False

                MngEn.Visible = False


            ' Only the three Deutschland cases set the culture. This case and the
            ' ones after it keep whatever culture is already in effect.
            Case "Belgien"
                ' A 20-character commission field with no fixed prefix. This case never reads
                ' My.Settings.
                TextBoxKommission.MaxLength = 20

                ' Hides price, markup, stored-proposal, assortment, kit and cost-centre menu
                ' entries that this variant does not offer.
                ToolStripMenuItemPreisUndLieferzeitPruefen.Visible = False

                AufschlagsrechnerFürPreisfeldToolStripMenuItem.Visible = False

                OnlineAlsBELSARO24BestellvorschlagSpeichernToolStripMenuItem.Visible = False

                BELSAROStandardMitPreisToolStripMenuItem.Visible = False

                SortimenteToolStripMenuItem.Visible = False

                ArtikelgruppenBausätzeToolStripMenuItem.Visible = False

                KostenstellenLieferadressenLadenToolStripMenuItem.Visible = False

                ' Hides GroupBox4, the partial-delivery checkbox and the remark box with its
                ' label. GroupBox2 then gets a fixed size and GroupBox5 moves up.
                GroupBox4.Visible = False
                CheckBoxTeillieferung.Visible = False
                TextBoxAuftragsbemerkung.Visible = False
                Label3.Visible = False
                ' An absolute size of 166 x 113, independent of the designer size, used in every
                ' non-German case.
                GroupBox2.Size = New Size(166, 113)

                ' A docked control's position and size are managed by its parent's layout.
                ' Undocking first lets the next two lines set location and size themselves.
                GroupBox5.Dock = DockStyle.None

                ' X becomes a fixed 6 while Y moves up by 105 from its current value.
                GroupBox5.Location = New Point(6, GroupBox5.Location.Y - 105)
                ' Height grows by the same 105 the top moved up, so the bottom edge stays put. For
                ' example, Y 200 with height 300 becomes Y 95 with height 405, and the bottom is
                ' 500 both times.
                GroupBox5.Size = New Size(GroupBox5.Size.Width, GroupBox5.Size.Height + 105)

                ' Import and customer-article-import entries stay available, while the
                ' accessory-list entry is hidden.
                ImportToolStripMenuItem1.Visible = True
                KlaeszubehoerlistenToolStripMenuItem.Visible = False
                ArtikelimportInKundenartikeldatenbankToolStripMenuItem.Visible = True

                ToolStripSeparator12.Visible = False
                ToolStripButtoneasyScanHomepage.Visible = False
                LabelKommissionFesterWert.Visible = False

                SammelkorbExportToolStripMenuItem.Visible = False

                OnlineAlsBELSARO24ScanbestellvorschlagSpeichernToolStripMenuItem.Visible = False

                ToolStripSeparator2.Visible = False
                ToolStripSeparator11.Visible = False
                ToolStripButtonAuftraegeVerwalten.Visible = False

                ' Hides the action panel and gives the article grid a fixed 320 x 580 size.
                FlowLayoutPanelAktion.Visible = False
                DataGridViewArtikel.Size = New Size(320, 580)

                GroupBox6.Visible = False

                ' Hides every toolbar button that the ThemenShopMontage case enlarges, along with
                ' the price and send-order buttons.
                ToolStripButtonArtikelHinzufuegen.Visible = False
                ToolStripButtonPreis.Visible = False
                ToolStripButtonBestellungSenden.Visible = False
                ToolStripButtonAuftraegeVerwalten.Visible = False
                ToolStripButtonEinstellungen.Visible = False
                ToolStripButtonZugang.Visible = False
                ToolStripButtonWebseite.Visible = False

                ' Hides the Richtmenge column through its field. The Try below also hides a column
                ' named "DataGridViewTextBoxRichtmenge".
                DataGridViewTextBoxRichtmenge.Visible = False

                ' The order-lines grid has its own Try, so a missing column here stops only the
                ' remaining order-line changes. The article-grid block below still runs.
                Try
                    ' Fixed widths of 80 for quantity and 250 for short description, then price
                    ' and availability columns are hidden.
                    DataGridViewBestellpositionen.Columns("BestellmengeDataGridViewTextBoxColumn").Width = 80 ' bestellmenge
                    DataGridViewBestellpositionen.Columns("BezeichnungkurzDataGridViewTextBoxColumn1").Width = 250
                    DataGridViewBestellpositionen.Columns("LieferbareMenge").Visible = False
                    DataGridViewBestellpositionen.Columns("Preis").Visible = False
                    DataGridViewBestellpositionen.Columns("PreisSumme").Visible = False
                    DataGridViewBestellpositionen.Columns("Preisdimension").Visible = False
                    DataGridViewBestellpositionen.Columns("BELSAROInformation").Visible = False
                    DataGridViewBestellpositionen.Columns("DataGridViewTextBoxRichtmenge").Visible = False
                Catch

                End Try

                ' Separate Try for the article grid. It hides the same columns as the
                ' ThemenShopMontage case except LieferantenArtikelnummer and EAN.
                Try
                    DataGridViewArtikel.Columns("BeschreibungDataGridViewTextBoxColumn").Visible = False
                    DataGridViewArtikel.Columns("Lagerort").Visible = False
                    DataGridViewArtikel.Columns("Min").Visible = False
                    DataGridViewArtikel.Columns("Max").Visible = False
                    DataGridViewArtikel.Columns("Artikelkennzeichen").Visible = False
                    DataGridViewArtikel.Columns("EigeneArtikelnummerDataGridViewTextBoxColumn").Visible = False ' autoartikelnummer
                    DataGridViewArtikel.Columns("Richtmenge").Visible = False
                Catch

                End Try

            ' Identical to Belgien in every step. The only difference is that the supplier article
            ' number column in the article grid is hidden too.
            Case "BelgienSylevio"

                TextBoxKommission.MaxLength = 20

                ToolStripMenuItemPreisUndLieferzeitPruefen.Visible = False

                AufschlagsrechnerFürPreisfeldToolStripMenuItem.Visible = False

                OnlineAlsBELSARO24BestellvorschlagSpeichernToolStripMenuItem.Visible = False

                BELSAROStandardMitPreisToolStripMenuItem.Visible = False

                SortimenteToolStripMenuItem.Visible = False

                ArtikelgruppenBausätzeToolStripMenuItem.Visible = False

                KostenstellenLieferadressenLadenToolStripMenuItem.Visible = False

                GroupBox4.Visible = False
                CheckBoxTeillieferung.Visible = False
                TextBoxAuftragsbemerkung.Visible = False
                Label3.Visible = False
                GroupBox2.Size = New Size(166, 113)

                GroupBox5.Dock = DockStyle.None

                GroupBox5.Location = New Point(6, GroupBox5.Location.Y - 105)
                GroupBox5.Size = New Size(GroupBox5.Size.Width, GroupBox5.Size.Height + 105)

                ImportToolStripMenuItem1.Visible = True
                KlaeszubehoerlistenToolStripMenuItem.Visible = False
                ArtikelimportInKundenartikeldatenbankToolStripMenuItem.Visible = True


                ToolStripSeparator12.Visible = False
                ToolStripButtoneasyScanHomepage.Visible = False
                LabelKommissionFesterWert.Visible = False

                SammelkorbExportToolStripMenuItem.Visible = False

                OnlineAlsBELSARO24ScanbestellvorschlagSpeichernToolStripMenuItem.Visible = False

                ToolStripSeparator2.Visible = False
                ToolStripSeparator11.Visible = False
                ToolStripButtonAuftraegeVerwalten.Visible = False


                FlowLayoutPanelAktion.Visible = False
                DataGridViewArtikel.Size = New Size(320, 580)

                GroupBox6.Visible = False

                ToolStripButtonArtikelHinzufuegen.Visible = False
                ToolStripButtonPreis.Visible = False
                ToolStripButtonBestellungSenden.Visible = False
                ToolStripButtonAuftraegeVerwalten.Visible = False
                ToolStripButtonEinstellungen.Visible = False
                ToolStripButtonZugang.Visible = False
                ToolStripButtonWebseite.Visible = False

                DataGridViewTextBoxRichtmenge.Visible = False

                Try
                    DataGridViewBestellpositionen.Columns("BestellmengeDataGridViewTextBoxColumn").Width = 80 ' bestellmenge
                    DataGridViewBestellpositionen.Columns("BezeichnungkurzDataGridViewTextBoxColumn1").Width = 250
                    DataGridViewBestellpositionen.Columns("LieferbareMenge").Visible = False
                    DataGridViewBestellpositionen.Columns("Preis").Visible = False
                    DataGridViewBestellpositionen.Columns("PreisSumme").Visible = False
                    DataGridViewBestellpositionen.Columns("Preisdimension").Visible = False
                    DataGridViewBestellpositionen.Columns("BELSAROInformation").Visible = False
                    DataGridViewBestellpositionen.Columns("DataGridViewTextBoxRichtmenge").Visible = False
                Catch

                End Try

                Try
                    DataGridViewArtikel.Columns("BeschreibungDataGridViewTextBoxColumn").Visible = False
                    DataGridViewArtikel.Columns("Lagerort").Visible = False
                    DataGridViewArtikel.Columns("Min").Visible = False
                    DataGridViewArtikel.Columns("Max").Visible = False
                    DataGridViewArtikel.Columns("Artikelkennzeichen").Visible = False
                    DataGridViewArtikel.Columns("EigeneArtikelnummerDataGridViewTextBoxColumn").Visible = False ' autoartikelnummer
                    DataGridViewArtikel.Columns("Richtmenge").Visible = False
                    ' This line is the only difference from the Belgien case.
                    DataGridViewArtikel.Columns("LieferantenArtikelnummer").Visible = False
                Catch

                End Try


            ' Shares the menu hiding, GroupBox2/GroupBox5 layout and order-line column changes
            ' with the other non-German cases. It does not touch the action panel, GroupBox6,
            ' MngEn, the Artikel grid size or the toolbar buttons, so those keep their designer
            ' state.
            Case "Griechenland"

                TextBoxKommission.MaxLength = 20

                ToolStripMenuItemPreisUndLieferzeitPruefen.Visible = False

                AufschlagsrechnerFürPreisfeldToolStripMenuItem.Visible = False

                OnlineAlsBELSARO24BestellvorschlagSpeichernToolStripMenuItem.Visible = False

                BELSAROStandardMitPreisToolStripMenuItem.Visible = False

                SortimenteToolStripMenuItem.Visible = False

                ' Only this case sets the Artikelgruppen/Bausätze entry to True; the other
                ' non-German cases hide it.
                ArtikelgruppenBausätzeToolStripMenuItem.Visible = True

                KostenstellenLieferadressenLadenToolStripMenuItem.Visible = False

                GroupBox4.Visible = False
                CheckBoxTeillieferung.Visible = False
                TextBoxAuftragsbemerkung.Visible = False
                Label3.Visible = False
                GroupBox2.Size = New Size(166, 113)

                GroupBox5.Dock = DockStyle.None

                GroupBox5.Location = New Point(6, GroupBox5.Location.Y - 105)
                GroupBox5.Size = New Size(GroupBox5.Size.Width, GroupBox5.Size.Height + 105)


                ' Both import entries are hidden here, unlike Belgien, Niederlande, Tschechien and
                ' Italien, which show them.
                ImportToolStripMenuItem1.Visible = False
                ToolStripButtoneasyScanHomepage.Visible = False
                ArtikelimportInKundenartikeldatenbankToolStripMenuItem.Visible = False

                LabelKommissionFesterWert.Visible = False

                SammelkorbExportToolStripMenuItem.Visible = False

                ToolStripButtonAuftraegeVerwalten.Visible = False

                ' Hidden through the field only. This case's Try block does not hide the column
                ' named "DataGridViewTextBoxRichtmenge" and hides no Richtmenge column in the
                ' article grid.
                DataGridViewTextBoxRichtmenge.Visible = False

                ' One Try covers both grids here. If an order-lines column is missing, the two
                ' article-grid columns after it are not hidden.
                Try
                    DataGridViewBestellpositionen.Columns("BestellmengeDataGridViewTextBoxColumn").Width = 80 ' bestellmenge
                    DataGridViewBestellpositionen.Columns("BezeichnungkurzDataGridViewTextBoxColumn1").Width = 250
                    DataGridViewBestellpositionen.Columns("LieferbareMenge").Visible = False
                    DataGridViewBestellpositionen.Columns("Preis").Visible = False
                    DataGridViewBestellpositionen.Columns("PreisSumme").Visible = False
                    DataGridViewBestellpositionen.Columns("Preisdimension").Visible = False
                    DataGridViewBestellpositionen.Columns("BELSAROInformation").Visible = False

                    ''customermaterial
                    DataGridViewArtikel.Columns("LieferantenArtikelnummer").Visible = False
                    ' Of the article grid, only the supplier and own article number columns are
                    ' hidden in this case.
                    DataGridViewArtikel.Columns("EigeneArtikelnummerDataGridViewTextBoxColumn").Visible = False ' autoartikelnummer

                Catch

                End Try

            ' The only case that shows both the desired-date picker and Label1. The commission
            ' field is cut to 12 characters.
            Case "Niederlande"
                Label1.Visible = True
                DateTimePickerWunschLiefertermin.Visible = True
                ' 12 characters instead of 20, as in Tschechien, England and Italien.
                TextBoxKommission.MaxLength = 12

                ToolStripMenuItemPreisUndLieferzeitPruefen.Visible = False

                AufschlagsrechnerFürPreisfeldToolStripMenuItem.Visible = False

                OnlineAlsBELSARO24BestellvorschlagSpeichernToolStripMenuItem.Visible = False

                BELSAROStandardMitPreisToolStripMenuItem.Visible = False

                SortimenteToolStripMenuItem.Visible = False

                ArtikelgruppenBausätzeToolStripMenuItem.Visible = False

                KostenstellenLieferadressenLadenToolStripMenuItem.Visible = False

                GroupBox4.Visible = False
                CheckBoxTeillieferung.Visible = False
                TextBoxAuftragsbemerkung.Visible = False
                Label3.Visible = False
                GroupBox2.Size = New Size(166, 113)

                GroupBox5.Dock = DockStyle.None

                GroupBox5.Location = New Point(6, GroupBox5.Location.Y - 105)
                GroupBox5.Size = New Size(GroupBox5.Size.Width, GroupBox5.Size.Height + 105)

                ToolStripSeparator2.Visible = False

                OnlineAlsBELSARO24ScanbestellvorschlagSpeichernToolStripMenuItem.Visible = False
                ToolStripButtonAuftraegeVerwalten.Visible = False


                FlowLayoutPanelAktion.Visible = False
                DataGridViewArtikel.Size = New Size(320, 580)

                GroupBox6.Visible = False

                MngEn.Visible = False

                ' Hides the toolbar buttons. The same seven assignments appear again below with
                ' the same values, so the end state is unchanged.
                ToolStripButtonArtikelHinzufuegen.Visible = False
                ToolStripButtonPreis.Visible = False
                ToolStripButtonBestellungSenden.Visible = False
                ToolStripButtonAuftraegeVerwalten.Visible = False
                ToolStripButtonEinstellungen.Visible = False
                ToolStripButtonZugang.Visible = False
                ToolStripButtonWebseite.Visible = False

                ' Both import entries are shown, and the accessory list and its separator are
                ' hidden.
                ImportToolStripMenuItem1.Visible = True
                ArtikelimportInKundenartikeldatenbankToolStripMenuItem.Visible = True
                KlaeszubehoerlistenToolStripMenuItem.Visible = False
                ToolStripSeparator12.Visible = False
                ToolStripButtoneasyScanHomepage.Visible = False
                LabelKommissionFesterWert.Visible = False

                SammelkorbExportToolStripMenuItem.Visible = False

                ToolStripButtonArtikelHinzufuegen.Visible = False
                ToolStripButtonPreis.Visible = False
                ToolStripButtonBestellungSenden.Visible = False
                ToolStripButtonAuftraegeVerwalten.Visible = False
                ToolStripButtonEinstellungen.Visible = False
                ToolStripButtonZugang.Visible = False
                ToolStripButtonWebseite.Visible = False


                Try
                    DataGridViewBestellpositionen.Columns("BestellmengeDataGridViewTextBoxColumn").Width = 80 ' bestellmenge
                    DataGridViewBestellpositionen.Columns("BezeichnungkurzDataGridViewTextBoxColumn1").Width = 250
                    DataGridViewBestellpositionen.Columns("LieferbareMenge").Visible = False
                    DataGridViewBestellpositionen.Columns("Preis").Visible = False
                    DataGridViewBestellpositionen.Columns("PreisSumme").Visible = False
                    DataGridViewBestellpositionen.Columns("Preisdimension").Visible = False
                    DataGridViewBestellpositionen.Columns("BELSAROInformation").Visible = False
                    DataGridViewBestellpositionen.Columns("DataGridViewTextBoxRichtmenge").Visible = False
                Catch

                End Try

                Try
                    ' The article image column is hidden and the packaging unit column is forced
                    ' visible. Tschechien does the same; England and Italien only force the
                    ' packaging unit.
                    DataGridViewArtikel.Columns("ArtikelbildDataGridViewImageColumn").Visible = False
                    DataGridViewArtikel.Columns("VerpackungseinheitDataGridViewTextBoxColumn").Visible = True
                    ' Only this case hides the Mengeneinheit column.
                    DataGridViewArtikel.Columns("MengeneinheitDataGridViewTextBoxColumn").Visible = False
                    DataGridViewArtikel.Columns("EANDataGridViewTextBoxColumn").Visible = False
                    DataGridViewArtikel.Columns("BeschreibungDataGridViewTextBoxColumn").Visible = False
                    DataGridViewArtikel.Columns("Min").Visible = False
                    DataGridViewArtikel.Columns("Max").Visible = False
                    DataGridViewArtikel.Columns("Richtmenge").Visible = False
                    DataGridViewArtikel.Columns("Artikelkennzeichen").Visible = False
                    DataGridViewArtikel.Columns("EigeneArtikelnummerDataGridViewTextBoxColumn").Visible = False ' autoartikelnummer

                    ''customermaterial
                    DataGridViewArtikel.Columns("LieferantenArtikelnummer").Visible = False

                Catch

                End Try

            ' Follows the Niederlande layout with a 12-character commission field, but hides the
            ' desired-date picker and Label1.
            Case "Tschechien"

                ' Both are explicitly hidden, so the designer setting does not matter here.
                Label1.Visible = False
                DateTimePickerWunschLiefertermin.Visible = False
                TextBoxKommission.MaxLength = 12

                ToolStripMenuItemPreisUndLieferzeitPruefen.Visible = False

                AufschlagsrechnerFürPreisfeldToolStripMenuItem.Visible = False

                OnlineAlsBELSARO24BestellvorschlagSpeichernToolStripMenuItem.Visible = False

                BELSAROStandardMitPreisToolStripMenuItem.Visible = False

                SortimenteToolStripMenuItem.Visible = False

                ArtikelgruppenBausätzeToolStripMenuItem.Visible = False

                KostenstellenLieferadressenLadenToolStripMenuItem.Visible = False

                GroupBox4.Visible = False
                CheckBoxTeillieferung.Visible = False
                TextBoxAuftragsbemerkung.Visible = False
                Label3.Visible = False
                GroupBox2.Size = New Size(166, 113)

                GroupBox5.Dock = DockStyle.None

                GroupBox5.Location = New Point(6, GroupBox5.Location.Y - 105)
                GroupBox5.Size = New Size(GroupBox5.Size.Width, GroupBox5.Size.Height + 105)


                ' The same 320 x 580 size is set again a few lines below; the result is that size.
                DataGridViewArtikel.Size = New Size(320, 580)

                ImportToolStripMenuItem1.Visible = True
                ToolStripButtoneasyScanHomepage.Visible = False
                ArtikelimportInKundenartikeldatenbankToolStripMenuItem.Visible = True

                LabelKommissionFesterWert.Visible = False

                SammelkorbExportToolStripMenuItem.Visible = False

                ToolStripSeparator2.Visible = False

                OnlineAlsBELSARO24ScanbestellvorschlagSpeichernToolStripMenuItem.Visible = False

                ToolStripButtonAuftraegeVerwalten.Visible = False

                FlowLayoutPanelAktion.Visible = False
                DataGridViewArtikel.Size = New Size(320, 580)

                GroupBox6.Visible = False

                MngEn.Visible = False

                ToolStripButtonArtikelHinzufuegen.Visible = False
                ToolStripButtonPreis.Visible = False
                ToolStripButtonBestellungSenden.Visible = False
                ToolStripButtonAuftraegeVerwalten.Visible = False
                ToolStripButtonEinstellungen.Visible = False
                ToolStripButtonZugang.Visible = False
                ToolStripButtonWebseite.Visible = False

                Try
                    DataGridViewBestellpositionen.Columns("BestellmengeDataGridViewTextBoxColumn").Width = 80 ' bestellmenge
                    DataGridViewBestellpositionen.Columns("BezeichnungkurzDataGridViewTextBoxColumn1").Width = 250
                    DataGridViewBestellpositionen.Columns("LieferbareMenge").Visible = False
                    DataGridViewBestellpositionen.Columns("Preis").Visible = False
                    DataGridViewBestellpositionen.Columns("PreisSumme").Visible = False
                    DataGridViewBestellpositionen.Columns("Preisdimension").Visible = False
                    DataGridViewBestellpositionen.Columns("BELSAROInformation").Visible = False
                    DataGridViewBestellpositionen.Columns("DataGridViewTextBoxRichtmenge").Visible = False
                Catch

                End Try

                Try
                    ' Runs before the other article-column lines. If the image column does not
                    ' exist, none of the following columns in this block are hidden.
                    DataGridViewArtikel.Columns("ArtikelbildDataGridViewImageColumn").Visible = False
                    DataGridViewArtikel.Columns("VerpackungseinheitDataGridViewTextBoxColumn").Visible = True
                    DataGridViewArtikel.Columns("EANDataGridViewTextBoxColumn").Visible = False
                    DataGridViewArtikel.Columns("BeschreibungDataGridViewTextBoxColumn").Visible = False
                    DataGridViewArtikel.Columns("Lagerort").Visible = False
                    DataGridViewArtikel.Columns("Min").Visible = False
                    DataGridViewArtikel.Columns("Max").Visible = False
                    DataGridViewArtikel.Columns("Richtmenge").Visible = False
                    DataGridViewArtikel.Columns("Artikelkennzeichen").Visible = False
                    DataGridViewArtikel.Columns("EigeneArtikelnummerDataGridViewTextBoxColumn").Visible = False ' autoartikelnummer
                    DataGridViewArtikel.Columns("LieferantenArtikelnummer").Visible = False

                Catch

                End Try


            ' Like Tschechien with a 12-character field and a hidden date picker. The import
            ' entries are hidden, though, and the image column is left as it is.
            Case "England"
                Label1.Visible = False
                DateTimePickerWunschLiefertermin.Visible = False
                ' 12-character commission field, as in the other non-German cases except Belgien,
                ' BelgienSylevio and Griechenland.
                TextBoxKommission.MaxLength = 12

                ToolStripMenuItemPreisUndLieferzeitPruefen.Visible = False

                AufschlagsrechnerFürPreisfeldToolStripMenuItem.Visible = False

                OnlineAlsBELSARO24BestellvorschlagSpeichernToolStripMenuItem.Visible = False

                BELSAROStandardMitPreisToolStripMenuItem.Visible = False

                SortimenteToolStripMenuItem.Visible = False

                ArtikelgruppenBausätzeToolStripMenuItem.Visible = False

                KostenstellenLieferadressenLadenToolStripMenuItem.Visible = False

                GroupBox4.Visible = False
                CheckBoxTeillieferung.Visible = False
                TextBoxAuftragsbemerkung.Visible = False
                Label3.Visible = False
                GroupBox2.Size = New Size(166, 113)

                GroupBox5.Dock = DockStyle.None

                GroupBox5.Location = New Point(6, GroupBox5.Location.Y - 105)
                GroupBox5.Size = New Size(GroupBox5.Size.Width, GroupBox5.Size.Height + 105)

                DataGridViewArtikel.Size = New Size(320, 580)


                ' Both import menu entries are hidden, as in Griechenland.
                ImportToolStripMenuItem1.Visible = False
                ToolStripButtoneasyScanHomepage.Visible = False
                ArtikelimportInKundenartikeldatenbankToolStripMenuItem.Visible = False


                LabelKommissionFesterWert.Visible = False

                SammelkorbExportToolStripMenuItem.Visible = False

                ToolStripButtonAuftraegeVerwalten.Visible = False
                GroupBox6.Visible = False
                FlowLayoutPanelAktion.Visible = False
                MngEn.Visible = False

                ToolStripButtonArtikelHinzufuegen.Visible = False
                ToolStripButtonPreis.Visible = False
                ToolStripButtonBestellungSenden.Visible = False
                ToolStripButtonAuftraegeVerwalten.Visible = False
                ToolStripButtonEinstellungen.Visible = False
                ToolStripButtonZugang.Visible = False
                ToolStripButtonWebseite.Visible = False

                Try
                    DataGridViewBestellpositionen.Columns("BestellmengeDataGridViewTextBoxColumn").Width = 80 ' bestellmenge
                    DataGridViewBestellpositionen.Columns("BezeichnungkurzDataGridViewTextBoxColumn1").Width = 250
                    DataGridViewBestellpositionen.Columns("LieferbareMenge").Visible = False
                    DataGridViewBestellpositionen.Columns("Preis").Visible = False
                    DataGridViewBestellpositionen.Columns("PreisSumme").Visible = False
                    DataGridViewBestellpositionen.Columns("Preisdimension").Visible = False
                    DataGridViewBestellpositionen.Columns("BELSAROInformation").Visible = False
                    DataGridViewBestellpositionen.Columns("DataGridViewTextBoxRichtmenge").Visible = False
                Catch

                End Try

                Try
                    ' Packaging unit is forced visible and EAN hidden; the article image column is
                    ' not touched in this case.
                    DataGridViewArtikel.Columns("VerpackungseinheitDataGridViewTextBoxColumn").Visible = True
                    DataGridViewArtikel.Columns("EANDataGridViewTextBoxColumn").Visible = False
                    DataGridViewArtikel.Columns("BeschreibungDataGridViewTextBoxColumn").Visible = False
                    DataGridViewArtikel.Columns("Lagerort").Visible = False
                    DataGridViewArtikel.Columns("Min").Visible = False
                    DataGridViewArtikel.Columns("Max").Visible = False
                    DataGridViewArtikel.Columns("Richtmenge").Visible = False
                    DataGridViewArtikel.Columns("Artikelkennzeichen").Visible = False

                    ''customermaterial
                    DataGridViewArtikel.Columns("LieferantenArtikelnummer").Visible = False
                    DataGridViewArtikel.Columns("EigeneArtikelnummerDataGridViewTextBoxColumn").Visible = False ' autoartikelnummer

                Catch

                End Try

            ' The last case. It mixes the others: the date picker is shown without its label,
            ' imports are available, and EAN stays visible.
            Case "Italien"
                ' Label1 is hidden while the date picker right after it is made visible. This is
                ' the only case with that combination.
                Label1.Visible = False
                DateTimePickerWunschLiefertermin.Visible = True
                TextBoxKommission.MaxLength = 12

                ToolStripMenuItemPreisUndLieferzeitPruefen.Visible = False

                AufschlagsrechnerFürPreisfeldToolStripMenuItem.Visible = False

                OnlineAlsBELSARO24BestellvorschlagSpeichernToolStripMenuItem.Visible = False

                BELSAROStandardMitPreisToolStripMenuItem.Visible = False

                SortimenteToolStripMenuItem.Visible = False

                ArtikelgruppenBausätzeToolStripMenuItem.Visible = False

                KostenstellenLieferadressenLadenToolStripMenuItem.Visible = False

                GroupBox4.Visible = False
                CheckBoxTeillieferung.Visible = False
                TextBoxAuftragsbemerkung.Visible = False

                Label3.Visible = False
                GroupBox2.Size = New Size(166, 113)

                GroupBox5.Dock = DockStyle.None

                GroupBox5.Location = New Point(6, GroupBox5.Location.Y - 105)
                GroupBox5.Size = New Size(GroupBox5.Size.Width, GroupBox5.Size.Height + 105)

                DataGridViewArtikel.Size = New Size(320, 580)

                ImportToolStripMenuItem1.Visible = True
                ToolStripButtoneasyScanHomepage.Visible = False
                ArtikelimportInKundenartikeldatenbankToolStripMenuItem.Visible = True

                LabelKommissionFesterWert.Visible = False


                SammelkorbExportToolStripMenuItem.Visible = False

                OnlineAlsBELSARO24ScanbestellvorschlagSpeichernToolStripMenuItem.Visible = False

                ToolStripSeparator2.Visible = False

                ToolStripButtonAuftraegeVerwalten.Visible = False

                GroupBox6.Visible = False

                FlowLayoutPanelAktion.Visible = False
                MngEn.Visible = False

                ToolStripButtonArtikelHinzufuegen.Visible = False
                ToolStripButtonPreis.Visible = False
                ToolStripButtonBestellungSenden.Visible = False
                ToolStripButtonAuftraegeVerwalten.Visible = False
                ToolStripButtonEinstellungen.Visible = False
                ToolStripButtonZugang.Visible = False
                ToolStripButtonWebseite.Visible = False

                Try
                    DataGridViewBestellpositionen.Columns("BestellmengeDataGridViewTextBoxColumn").Width = 80 ' bestellmenge
                    DataGridViewBestellpositionen.Columns("BezeichnungkurzDataGridViewTextBoxColumn1").Width = 250
                    DataGridViewBestellpositionen.Columns("LieferbareMenge").Visible = False
                    DataGridViewBestellpositionen.Columns("Preis").Visible = False
                    DataGridViewBestellpositionen.Columns("PreisSumme").Visible = False
                    DataGridViewBestellpositionen.Columns("Preisdimension").Visible = False
                    DataGridViewBestellpositionen.Columns("BELSAROInformation").Visible = False
                    DataGridViewBestellpositionen.Columns("DataGridViewTextBoxRichtmenge").Visible = False
                Catch

                End Try

                Try
                    DataGridViewArtikel.Columns("VerpackungseinheitDataGridViewTextBoxColumn").Visible = True
                    ' Only this case sets the EAN column to visible; every other case that touches
                    ' it hides it.
                    DataGridViewArtikel.Columns("EANDataGridViewTextBoxColumn").Visible = True
                    DataGridViewArtikel.Columns("BeschreibungDataGridViewTextBoxColumn").Visible = False
                    DataGridViewArtikel.Columns("Lagerort").Visible = False
                    DataGridViewArtikel.Columns("Min").Visible = False
                    DataGridViewArtikel.Columns("Max").Visible = False
                    DataGridViewArtikel.Columns("Richtmenge").Visible = False
                    DataGridViewArtikel.Columns("Artikelkennzeichen").Visible = False
                    DataGridViewArtikel.Columns("LieferantenArtikelnummer").Visible = False

                    ''customermaterial
                    DataGridViewArtikel.Columns("EigeneArtikelnummerDataGridViewTextBoxColumn").Visible = False ' autoartikelnummer

                Catch

                End Try

        End Select

    End Sub

#End Region


End Class
