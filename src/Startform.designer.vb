Partial Class Startform
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Startform))
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim dataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.DataGridViewArtikel = New System.Windows.Forms.DataGridView
        Me.ArtikelbildDataGridViewImageColumn = New System.Windows.Forms.DataGridViewImageColumn
        Me.BezeichnungKurz = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BELSAROArtikelnummerDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VerpackungseinheitDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MengeneinheitDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EANDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ProduzentenArtikelnummerDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.IDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EigeneArtikelnummerDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BezeichnungLangDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BeschreibungDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Lagerort = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Min = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Max = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Richtmenge = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Artikelkennzeichen = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LieferantenArtikelnummer = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Kategorie = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Produktgruppe = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Position = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.ArtikelBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsLorvinixDB1 = New BelriLin.dsLorvinixDB
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ButtonArtikeldatenbankRefresh = New System.Windows.Forms.Button
        Me.LabelFiltertextLoeschen = New System.Windows.Forms.Label
        Me.FlowLayoutPanelAktion = New System.Windows.Forms.FlowLayoutPanel
        Me.TextBoxSuche = New System.Windows.Forms.TextBox
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripDropDownButton5 = New System.Windows.Forms.ToolStripDropDownButton
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton
        Me.SortimenteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ArtikelgruppenBausätzeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FindenStattSuchenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.BestellvorschlagLadenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.AuftragsverfolgungToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ÜbermittelteAufträgeAnzeigemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.ImportToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.KlaeszubehoerlistenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.ArtikelimportInKundenartikeldatenbankToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItemVoreingestellteImporte = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripComboBoxVoreingestellteImporte = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripButtonArtikelHinzufuegen = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonPreis = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonBestellungSenden = New System.Windows.Forms.ToolStripButton
        Me.ToolStripDropDownButton3 = New System.Windows.Forms.ToolStripDropDownButton
        Me.ToolStripMenuItemAlufensterbank = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.InnenfensterbankSprelaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemIFBSprela = New System.Windows.Forms.ToolStripMenuItem
        Me.InnenfensterbankGreenteQToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.DatenAktualisierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripButtonAuftraegeVerwalten = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonEinstellungen = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonZugang = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonWebseite = New System.Windows.Forms.ToolStripButton
        Me.ToolStripDropDownButton2 = New System.Windows.Forms.ToolStripDropDownButton
        Me.KostenstellenLieferadressenLadenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BHT300ScannereinstellungenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BELSAROZugangsdatenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EinstellungenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ImportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StammdatenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CSVFormat10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.KlaesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ProgrammupdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LaberZugang = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripButtoneasyScanHomepage = New System.Windows.Forms.ToolStripButton
        Me.ToolStripDropDownButton4 = New System.Windows.Forms.ToolStripDropDownButton
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.ListBoxKataloge = New System.Windows.Forms.ListBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.DataGridViewBestellpositionen = New System.Windows.Forms.DataGridView
        Me.BestellmengeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LieferbareMenge = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BezeichnungkurzDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Preis = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Preisdimension = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PreisSumme = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BELSAROArtikelnummerDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ProduzentenArtikelnummer = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BELSAROInformation = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxRichtmenge = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MngEn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LabelWeitereBestellmöglichkeiten = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.TextBoxHausnummer = New System.Windows.Forms.TextBox
        Me.RadioButtonPaketdienstKeineFreieAdresse = New System.Windows.Forms.RadioButton
        Me.TextBoxKontaktName = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.TextBoxLiefLand = New System.Windows.Forms.TextBox
        Me.LabelKostenstelle = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.TextBoxLiefName2 = New System.Windows.Forms.TextBox
        Me.LinkLabelLieferanschriftwaehlen = New System.Windows.Forms.LinkLabel
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.RadioButtonTour = New System.Windows.Forms.RadioButton
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.RadioButtonPaketdienst = New System.Windows.Forms.RadioButton
        Me.TextBoxLiefTel = New System.Windows.Forms.TextBox
        Me.TextBoxLiefName1 = New System.Windows.Forms.TextBox
        Me.TextBoxLiefOrt = New System.Windows.Forms.TextBox
        Me.TextBoxLiefStr = New System.Windows.Forms.TextBox
        Me.TextBoxLiefPLZ = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.LabelKommissionFesterWert = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBoxAuftragsbemerkung = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.DateTimePickerWunschLiefertermin = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBoxKommission = New System.Windows.Forms.TextBox
        Me.CheckBoxTeillieferung = New System.Windows.Forms.CheckBox
        Me.BackgroundWorkerSortimenteLaden = New System.ComponentModel.BackgroundWorker
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.ToolStripSplitButton1 = New System.Windows.Forms.ToolStripDropDownButton
        Me.ToolStripMenuItemAuftragÜbermitteln = New System.Windows.Forms.ToolStripMenuItem
        Me.AuftragZurVBHÜbermittelnUndDruckenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SammelkorbAlsInventurÜbermittelnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItemPreisUndLieferzeitPruefen = New System.Windows.Forms.ToolStripMenuItem
        Me.AufschlagsrechnerFürPreisfeldToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.AuftragAlsBestellvorschlagSpeichernToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AlsBestellvorschlagSpeichernToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.OnlineAlsBELSARO24BestellvorschlagSpeichernToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OnlineAlsBELSARO24ScanbestellvorschlagSpeichernToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SammelkorbExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VamosFormat10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CANTORToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BDSCSVFormat10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CSVFormatBELSAROToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExcelExportExcelMussInstalliertSeinToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.SammelkorbDruckenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ListeDruckenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BarcodelisteDruckenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.KatalogseiteDruckenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EtikettenDruckenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BELSAROStandardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BELSAROStandardMitPreisToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.BELSAROEtikett105X35ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InternetseiteErstellenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.AuftragLöschenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonLorvinixEasyScan = New System.Windows.Forms.ToolStripButton
        Me.ToolStripProgressBarPreisLiferzeit = New System.Windows.Forms.ToolStripProgressBar
        Me.ToolStripLabelPreisupdate = New System.Windows.Forms.ToolStripLabel
        Me.TimerBHT300 = New System.Windows.Forms.Timer(Me.components)
        Me.BackgroundWorkerArtikelPreisUndLieferfaehigkeit = New System.ComponentModel.BackgroundWorker
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.PrintDocumentListe = New System.Drawing.Printing.PrintDocument
        Me.PrintDialogListe = New System.Windows.Forms.PrintDialog
        Me.PrintDocumentBarcodeliste = New System.Drawing.Printing.PrintDocument
        Me.PrintDialogBarcodeliste = New System.Windows.Forms.PrintDialog
        Me.PrintDialogStandardEtikett = New System.Windows.Forms.PrintDialog
        Me.PrintDocumentStandardEtikett = New System.Drawing.Printing.PrintDocument
        Me.PrintDocumentKatalogStandard = New System.Drawing.Printing.PrintDocument
        Me.PrintDialogKatalogStandard = New System.Windows.Forms.PrintDialog
        Me.PrintDocumentEtikettMitPreis = New System.Drawing.Printing.PrintDocument
        Me.PrintDocumentEtiketten105x35 = New System.Drawing.Printing.PrintDocument
        Me.BackgroundWorkerBELSARO24WarenkorbArtikelabfragen = New System.ComponentModel.BackgroundWorker
        Me.BackgroundWorkerArtikelAktion = New System.ComponentModel.BackgroundWorker
        Me.BackgroundWorkerFertigungsartikeldaten = New System.ComponentModel.BackgroundWorker
        Me.BindingSourceFilter = New System.Windows.Forms.BindingSource(Me.components)
        Me.BackgroundWorkerLieferadressen = New System.ComponentModel.BackgroundWorker
        Me.PrintDocumentBestellung = New System.Drawing.Printing.PrintDocument
        CType(Me.DataGridViewArtikel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArtikelBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsLorvinixDB1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.DataGridViewBestellpositionen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.BindingSourceFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridViewArtikel
        '
        Me.DataGridViewArtikel.AllowUserToAddRows = False
        Me.DataGridViewArtikel.AllowUserToOrderColumns = True
        Me.DataGridViewArtikel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DataGridViewArtikel.AutoGenerateColumns = False
        Me.DataGridViewArtikel.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridViewArtikel.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewArtikel.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewArtikel.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewArtikel.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ArtikelbildDataGridViewImageColumn, Me.BezeichnungKurz, Me.BELSAROArtikelnummerDataGridViewTextBoxColumn, Me.VerpackungseinheitDataGridViewTextBoxColumn, Me.MengeneinheitDataGridViewTextBoxColumn, Me.EANDataGridViewTextBoxColumn, Me.ProduzentenArtikelnummerDataGridViewTextBoxColumn, Me.IDDataGridViewTextBoxColumn, Me.EigeneArtikelnummerDataGridViewTextBoxColumn, Me.BezeichnungLangDataGridViewTextBoxColumn, Me.BeschreibungDataGridViewTextBoxColumn, Me.Lagerort, Me.Min, Me.Max, Me.Richtmenge, Me.Artikelkennzeichen, Me.LieferantenArtikelnummer, Me.Kategorie, Me.Produktgruppe, Me.Position})
        Me.DataGridViewArtikel.DataSource = Me.BindingSource1
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewArtikel.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewArtikel.Location = New System.Drawing.Point(6, 45)
        Me.DataGridViewArtikel.Name = "DataGridViewArtikel"
        Me.DataGridViewArtikel.RowHeadersWidth = 25
        Me.DataGridViewArtikel.Size = New System.Drawing.Size(261, 352)
        Me.DataGridViewArtikel.TabIndex = 0
        '
        'ArtikelbildDataGridViewImageColumn
        '
        Me.ArtikelbildDataGridViewImageColumn.DataPropertyName = "Artikelbild"
        Me.ArtikelbildDataGridViewImageColumn.HeaderText = "Artikelbild"
        Me.ArtikelbildDataGridViewImageColumn.Name = "ArtikelbildDataGridViewImageColumn"
        Me.ArtikelbildDataGridViewImageColumn.ReadOnly = True
        Me.ArtikelbildDataGridViewImageColumn.Width = 66
        '
        'BezeichnungKurz
        '
        Me.BezeichnungKurz.DataPropertyName = "BezeichnungKurz"
        Me.BezeichnungKurz.HeaderText = "Bezeichnung"
        Me.BezeichnungKurz.Name = "BezeichnungKurz"
        Me.BezeichnungKurz.ReadOnly = True
        Me.BezeichnungKurz.Width = 104
        '
        'BELSAROArtikelnummerDataGridViewTextBoxColumn
        '
        Me.BELSAROArtikelnummerDataGridViewTextBoxColumn.DataPropertyName = "BELSARO Artikelnummer"
        Me.BELSAROArtikelnummerDataGridViewTextBoxColumn.HeaderText = "BELSARO Artikelnummer"
        Me.BELSAROArtikelnummerDataGridViewTextBoxColumn.Name = "BELSAROArtikelnummerDataGridViewTextBoxColumn"
        Me.BELSAROArtikelnummerDataGridViewTextBoxColumn.ReadOnly = True
        Me.BELSAROArtikelnummerDataGridViewTextBoxColumn.Width = 127
        '
        'VerpackungseinheitDataGridViewTextBoxColumn
        '
        Me.VerpackungseinheitDataGridViewTextBoxColumn.DataPropertyName = "Verpackungseinheit"
        Me.VerpackungseinheitDataGridViewTextBoxColumn.HeaderText = "VPE"
        Me.VerpackungseinheitDataGridViewTextBoxColumn.Name = "VerpackungseinheitDataGridViewTextBoxColumn"
        Me.VerpackungseinheitDataGridViewTextBoxColumn.ReadOnly = True
        Me.VerpackungseinheitDataGridViewTextBoxColumn.Width = 55
        '
        'MengeneinheitDataGridViewTextBoxColumn
        '
        Me.MengeneinheitDataGridViewTextBoxColumn.DataPropertyName = "Mengeneinheit"
        Me.MengeneinheitDataGridViewTextBoxColumn.HeaderText = "Mengeneinheit"
        Me.MengeneinheitDataGridViewTextBoxColumn.Name = "MengeneinheitDataGridViewTextBoxColumn"
        Me.MengeneinheitDataGridViewTextBoxColumn.ReadOnly = True
        Me.MengeneinheitDataGridViewTextBoxColumn.Width = 115
        '
        'EANDataGridViewTextBoxColumn
        '
        Me.EANDataGridViewTextBoxColumn.DataPropertyName = "EAN"
        Me.EANDataGridViewTextBoxColumn.HeaderText = "EAN"
        Me.EANDataGridViewTextBoxColumn.Name = "EANDataGridViewTextBoxColumn"
        Me.EANDataGridViewTextBoxColumn.ReadOnly = True
        Me.EANDataGridViewTextBoxColumn.Width = 56
        '
        'ProduzentenArtikelnummerDataGridViewTextBoxColumn
        '
        Me.ProduzentenArtikelnummerDataGridViewTextBoxColumn.DataPropertyName = "Produzenten Artikelnummer"
        Me.ProduzentenArtikelnummerDataGridViewTextBoxColumn.HeaderText = "Produzenten Artikelnummer"
        Me.ProduzentenArtikelnummerDataGridViewTextBoxColumn.Name = "ProduzentenArtikelnummerDataGridViewTextBoxColumn"
        Me.ProduzentenArtikelnummerDataGridViewTextBoxColumn.ReadOnly = True
        Me.ProduzentenArtikelnummerDataGridViewTextBoxColumn.Width = 168
        '
        'IDDataGridViewTextBoxColumn
        '
        Me.IDDataGridViewTextBoxColumn.DataPropertyName = "ID"
        Me.IDDataGridViewTextBoxColumn.HeaderText = "ID"
        Me.IDDataGridViewTextBoxColumn.Name = "IDDataGridViewTextBoxColumn"
        Me.IDDataGridViewTextBoxColumn.ReadOnly = True
        Me.IDDataGridViewTextBoxColumn.Visible = False
        Me.IDDataGridViewTextBoxColumn.Width = 44
        '
        'EigeneArtikelnummerDataGridViewTextBoxColumn
        '
        Me.EigeneArtikelnummerDataGridViewTextBoxColumn.DataPropertyName = "Eigene Artikelnummer"
        Me.EigeneArtikelnummerDataGridViewTextBoxColumn.HeaderText = "Eigene Artikelnummer"
        Me.EigeneArtikelnummerDataGridViewTextBoxColumn.Name = "EigeneArtikelnummerDataGridViewTextBoxColumn"
        Me.EigeneArtikelnummerDataGridViewTextBoxColumn.Width = 141
        '
        'BezeichnungLangDataGridViewTextBoxColumn
        '
        Me.BezeichnungLangDataGridViewTextBoxColumn.DataPropertyName = "Bezeichnung lang"
        Me.BezeichnungLangDataGridViewTextBoxColumn.HeaderText = "Bezeichnung lang"
        Me.BezeichnungLangDataGridViewTextBoxColumn.Name = "BezeichnungLangDataGridViewTextBoxColumn"
        Me.BezeichnungLangDataGridViewTextBoxColumn.ReadOnly = True
        Me.BezeichnungLangDataGridViewTextBoxColumn.Visible = False
        Me.BezeichnungLangDataGridViewTextBoxColumn.Width = 120
        '
        'BeschreibungDataGridViewTextBoxColumn
        '
        Me.BeschreibungDataGridViewTextBoxColumn.DataPropertyName = "Beschreibung"
        Me.BeschreibungDataGridViewTextBoxColumn.HeaderText = "Beschreibung"
        Me.BeschreibungDataGridViewTextBoxColumn.Name = "BeschreibungDataGridViewTextBoxColumn"
        Me.BeschreibungDataGridViewTextBoxColumn.Width = 108
        '
        'Lagerort
        '
        Me.Lagerort.DataPropertyName = "Lagerort"
        Me.Lagerort.HeaderText = "Lagerort"
        Me.Lagerort.Name = "Lagerort"
        Me.Lagerort.Width = 78
        '
        'Min
        '
        Me.Min.DataPropertyName = "Min"
        Me.Min.HeaderText = "Min"
        Me.Min.Name = "Min"
        Me.Min.Width = 53
        '
        'Max
        '
        Me.Max.DataPropertyName = "Max"
        Me.Max.HeaderText = "Max"
        Me.Max.Name = "Max"
        Me.Max.Width = 56
        '
        'Richtmenge
        '
        Me.Richtmenge.DataPropertyName = "Richtmenge"
        Me.Richtmenge.HeaderText = "Richtmenge"
        Me.Richtmenge.Name = "Richtmenge"
        Me.Richtmenge.Width = 99
        '
        'Artikelkennzeichen
        '
        Me.Artikelkennzeichen.DataPropertyName = "Artikelkennzeichen"
        Me.Artikelkennzeichen.HeaderText = "Artikelkennzeichen"
        Me.Artikelkennzeichen.Name = "Artikelkennzeichen"
        Me.Artikelkennzeichen.Width = 135
        '
        'LieferantenArtikelnummer
        '
        Me.LieferantenArtikelnummer.DataPropertyName = "LieferantenArtikelnummer"
        Me.LieferantenArtikelnummer.HeaderText = "Lief.Art.Nr."
        Me.LieferantenArtikelnummer.Name = "LieferantenArtikelnummer"
        Me.LieferantenArtikelnummer.Width = 88
        '
        'Kategorie
        '
        Me.Kategorie.DataPropertyName = "Kategorie"
        Me.Kategorie.HeaderText = "Kategorie"
        Me.Kategorie.Name = "Kategorie"
        Me.Kategorie.Visible = False
        Me.Kategorie.Width = 85
        '
        'Produktgruppe
        '
        Me.Produktgruppe.DataPropertyName = "Produktgruppe"
        Me.Produktgruppe.HeaderText = "Produktgruppe"
        Me.Produktgruppe.Name = "Produktgruppe"
        Me.Produktgruppe.Visible = False
        Me.Produktgruppe.Width = 113
        '
        'Position
        '
        Me.Position.DataPropertyName = "Position"
        Me.Position.HeaderText = "Position"
        Me.Position.Name = "Position"
        Me.Position.Width = 76
        '
        'BindingSource1
        '
        Me.BindingSource1.DataSource = Me.ArtikelBindingSource
        '
        'ArtikelBindingSource
        '
        Me.ArtikelBindingSource.DataMember = "Artikel"
        Me.ArtikelBindingSource.DataSource = Me.DsLorvinixDB1
        '
        'DsLorvinixDB1
        '
        Me.DsLorvinixDB1.DataSetName = "dsLorvinixDB"
        Me.DsLorvinixDB1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.ButtonArtikeldatenbankRefresh)
        Me.GroupBox1.Controls.Add(Me.LabelFiltertextLoeschen)
        Me.GroupBox1.Controls.Add(Me.FlowLayoutPanelAktion)
        Me.GroupBox1.Controls.Add(Me.TextBoxSuche)
        Me.GroupBox1.Controls.Add(Me.DataGridViewArtikel)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(276, 519)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Kunden Artikeldatenbank"
        '
        'ButtonArtikeldatenbankRefresh
        '
        Me.ButtonArtikeldatenbankRefresh.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonArtikeldatenbankRefresh.Location = New System.Drawing.Point(6, 19)
        Me.ButtonArtikeldatenbankRefresh.Name = "ButtonArtikeldatenbankRefresh"
        Me.ButtonArtikeldatenbankRefresh.Size = New System.Drawing.Size(84, 20)
        Me.ButtonArtikeldatenbankRefresh.TabIndex = 4
        Me.ButtonArtikeldatenbankRefresh.Text = "reorganisieren"
        Me.ButtonArtikeldatenbankRefresh.UseVisualStyleBackColor = True
        '
        'LabelFiltertextLoeschen
        '
        Me.LabelFiltertextLoeschen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelFiltertextLoeschen.AutoSize = True
        Me.LabelFiltertextLoeschen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFiltertextLoeschen.Location = New System.Drawing.Point(250, 21)
        Me.LabelFiltertextLoeschen.Name = "LabelFiltertextLoeschen"
        Me.LabelFiltertextLoeschen.Size = New System.Drawing.Size(14, 16)
        Me.LabelFiltertextLoeschen.TabIndex = 3
        Me.LabelFiltertextLoeschen.Text = "x"
        '
        'FlowLayoutPanelAktion
        '
        Me.FlowLayoutPanelAktion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlowLayoutPanelAktion.AutoScroll = True
        Me.FlowLayoutPanelAktion.Location = New System.Drawing.Point(6, 403)
        Me.FlowLayoutPanelAktion.Name = "FlowLayoutPanelAktion"
        Me.FlowLayoutPanelAktion.Size = New System.Drawing.Size(261, 107)
        Me.FlowLayoutPanelAktion.TabIndex = 2
        '
        'TextBoxSuche
        '
        Me.TextBoxSuche.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSuche.Location = New System.Drawing.Point(96, 19)
        Me.TextBoxSuche.Name = "TextBoxSuche"
        Me.TextBoxSuche.Size = New System.Drawing.Size(171, 20)
        Me.TextBoxSuche.TabIndex = 1
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripDropDownButton5, Me.ToolStripDropDownButton1, Me.ToolStripButtonArtikelHinzufuegen, Me.ToolStripButtonPreis, Me.ToolStripButtonBestellungSenden, Me.ToolStripDropDownButton3, Me.ToolStripButtonAuftraegeVerwalten, Me.ToolStripButtonEinstellungen, Me.ToolStripButtonZugang, Me.ToolStripButtonWebseite, Me.ToolStripDropDownButton2, Me.LaberZugang, Me.ToolStripButtoneasyScanHomepage, Me.ToolStripDropDownButton4})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.ToolStrip1.Size = New System.Drawing.Size(1049, 50)
        Me.ToolStrip1.TabIndex = 3
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripDropDownButton5
        '
        Me.ToolStripDropDownButton5.Image = CType(resources.GetObject("ToolStripDropDownButton5.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton5.Name = "ToolStripDropDownButton5"
        Me.ToolStripDropDownButton5.Size = New System.Drawing.Size(70, 47)
        Me.ToolStripDropDownButton5.Text = "&Art"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.AutoToolTip = False
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SortimenteToolStripMenuItem, Me.ArtikelgruppenBausätzeToolStripMenuItem, Me.FindenStattSuchenToolStripMenuItem, Me.ToolStripSeparator8, Me.BestellvorschlagLadenToolStripMenuItem, Me.ToolStripSeparator7, Me.AuftragsverfolgungToolStripMenuItem, Me.ÜbermittelteAufträgeAnzeigemToolStripMenuItem, Me.ToolStripSeparator9, Me.ImportToolStripMenuItem1})
        Me.ToolStripDropDownButton1.Image = CType(resources.GetObject("ToolStripDropDownButton1.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(91, 47)
        Me.ToolStripDropDownButton1.Text = "&Gespei"
        '
        'SortimenteToolStripMenuItem
        '
        Me.SortimenteToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.SortimenteToolStripMenuItem.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.SortimenteToolStripMenuItem.Name = "SortimenteToolStripMenuItem"
        Me.SortimenteToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.SortimenteToolStripMenuItem.Text = "BELSARO &Sortimente anzeigen"
        '
        'ArtikelgruppenBausätzeToolStripMenuItem
        '
        Me.ArtikelgruppenBausätzeToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ArtikelgruppenBausätzeToolStripMenuItem.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.ArtikelgruppenBausätzeToolStripMenuItem.Name = "ArtikelgruppenBausätzeToolStripMenuItem"
        Me.ArtikelgruppenBausätzeToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.ArtikelgruppenBausätzeToolStripMenuItem.Text = "Bausatzfinder"
        '
        'FindenStattSuchenToolStripMenuItem
        '
        Me.FindenStattSuchenToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.FindenStattSuchenToolStripMenuItem.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.FindenStattSuchenToolStripMenuItem.Name = "FindenStattSuchenToolStripMenuItem"
        Me.FindenStattSuchenToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.FindenStattSuchenToolStripMenuItem.Text = "Finden statt suchen"
        Me.FindenStattSuchenToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(286, 6)
        '
        'BestellvorschlagLadenToolStripMenuItem
        '
        Me.BestellvorschlagLadenToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.BestellvorschlagLadenToolStripMenuItem.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.BestellvorschlagLadenToolStripMenuItem.Name = "BestellvorschlagLadenToolStripMenuItem"
        Me.BestellvorschlagLadenToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.BestellvorschlagLadenToolStripMenuItem.Text = "&Bestellvorschläge anzeigen und laden"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(286, 6)
        '
        'AuftragsverfolgungToolStripMenuItem
        '
        Me.AuftragsverfolgungToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.AuftragsverfolgungToolStripMenuItem.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.AuftragsverfolgungToolStripMenuItem.Name = "AuftragsverfolgungToolStripMenuItem"
        Me.AuftragsverfolgungToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.AuftragsverfolgungToolStripMenuItem.Text = "Auftragsverfolgung"
        '
        'ÜbermittelteAufträgeAnzeigemToolStripMenuItem
        '
        Me.ÜbermittelteAufträgeAnzeigemToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ÜbermittelteAufträgeAnzeigemToolStripMenuItem.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.ÜbermittelteAufträgeAnzeigemToolStripMenuItem.Name = "ÜbermittelteAufträgeAnzeigemToolStripMenuItem"
        Me.ÜbermittelteAufträgeAnzeigemToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.ÜbermittelteAufträgeAnzeigemToolStripMenuItem.Text = "EasyScan Bestell-Historie"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(286, 6)
        '
        'ImportToolStripMenuItem1
        '
        Me.ImportToolStripMenuItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ImportToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.KlaeszubehoerlistenToolStripMenuItem, Me.ToolStripSeparator12, Me.ArtikelimportInKundenartikeldatenbankToolStripMenuItem, Me.ToolStripSeparator10, Me.ToolStripMenuItemVoreingestellteImporte, Me.ToolStripComboBoxVoreingestellteImporte})
        Me.ImportToolStripMenuItem1.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.ImportToolStripMenuItem1.Name = "ImportToolStripMenuItem1"
        Me.ImportToolStripMenuItem1.Size = New System.Drawing.Size(289, 22)
        Me.ImportToolStripMenuItem1.Text = "Dateien importieren"
        '
        'KlaeszubehoerlistenToolStripMenuItem
        '
        Me.KlaeszubehoerlistenToolStripMenuItem.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.KlaeszubehoerlistenToolStripMenuItem.Name = "KlaeszubehoerlistenToolStripMenuItem"
        Me.KlaeszubehoerlistenToolStripMenuItem.Size = New System.Drawing.Size(360, 22)
        Me.KlaeszubehoerlistenToolStripMenuItem.Text = "Klaes Zubehörlisten Z10 (hoffmann-datenservice)"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(357, 6)
        '
        'ArtikelimportInKundenartikeldatenbankToolStripMenuItem
        '
        Me.ArtikelimportInKundenartikeldatenbankToolStripMenuItem.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.ArtikelimportInKundenartikeldatenbankToolStripMenuItem.Name = "ArtikelimportInKundenartikeldatenbankToolStripMenuItem"
        Me.ArtikelimportInKundenartikeldatenbankToolStripMenuItem.Size = New System.Drawing.Size(360, 22)
        Me.ArtikelimportInKundenartikeldatenbankToolStripMenuItem.Text = "Artikelimport Konfigurator"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(357, 6)
        '
        'ToolStripMenuItemVoreingestellteImporte
        '
        Me.ToolStripMenuItemVoreingestellteImporte.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripMenuItemVoreingestellteImporte.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.ToolStripMenuItemVoreingestellteImporte.Name = "ToolStripMenuItemVoreingestellteImporte"
        Me.ToolStripMenuItemVoreingestellteImporte.Size = New System.Drawing.Size(360, 22)
        Me.ToolStripMenuItemVoreingestellteImporte.Text = "Voreingestellte Importe"
        '
        'ToolStripComboBoxVoreingestellteImporte
        '
        Me.ToolStripComboBoxVoreingestellteImporte.Name = "ToolStripComboBoxVoreingestellteImporte"
        Me.ToolStripComboBoxVoreingestellteImporte.Size = New System.Drawing.Size(300, 23)
        Me.ToolStripComboBoxVoreingestellteImporte.Text = "..."
        '
        'ToolStripButtonArtikelHinzufuegen
        '
        Me.ToolStripButtonArtikelHinzufuegen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonArtikelHinzufuegen.Image = CType(resources.GetObject("ToolStripButtonArtikelHinzufuegen.Image"), System.Drawing.Image)
        Me.ToolStripButtonArtikelHinzufuegen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonArtikelHinzufuegen.Name = "ToolStripButtonArtikelHinzufuegen"
        Me.ToolStripButtonArtikelHinzufuegen.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.ToolStripButtonArtikelHinzufuegen.Size = New System.Drawing.Size(42, 47)
        Me.ToolStripButtonArtikelHinzufuegen.Text = "Artikel mit Artikelnummer suchen"
        Me.ToolStripButtonArtikelHinzufuegen.Visible = False
        '
        'ToolStripButtonPreis
        '
        Me.ToolStripButtonPreis.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonPreis.Image = CType(resources.GetObject("ToolStripButtonPreis.Image"), System.Drawing.Image)
        Me.ToolStripButtonPreis.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonPreis.Name = "ToolStripButtonPreis"
        Me.ToolStripButtonPreis.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.ToolStripButtonPreis.Size = New System.Drawing.Size(42, 47)
        Me.ToolStripButtonPreis.Text = "Preis und Liefermenge abfragen"
        Me.ToolStripButtonPreis.Visible = False
        '
        'ToolStripButtonBestellungSenden
        '
        Me.ToolStripButtonBestellungSenden.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonBestellungSenden.Image = CType(resources.GetObject("ToolStripButtonBestellungSenden.Image"), System.Drawing.Image)
        Me.ToolStripButtonBestellungSenden.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonBestellungSenden.Name = "ToolStripButtonBestellungSenden"
        Me.ToolStripButtonBestellungSenden.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.ToolStripButtonBestellungSenden.Size = New System.Drawing.Size(42, 47)
        Me.ToolStripButtonBestellungSenden.Text = "Bestellung an BELSARO senden"
        Me.ToolStripButtonBestellungSenden.Visible = False
        '
        'ToolStripDropDownButton3
        '
        Me.ToolStripDropDownButton3.AutoToolTip = False
        Me.ToolStripDropDownButton3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemAlufensterbank, Me.ToolStripSeparator14, Me.InnenfensterbankSprelaToolStripMenuItem, Me.ToolStripMenuItemIFBSprela, Me.InnenfensterbankGreenteQToolStripMenuItem, Me.ToolStripSeparator13, Me.DatenAktualisierenToolStripMenuItem})
        Me.ToolStripDropDownButton3.Image = CType(resources.GetObject("ToolStripDropDownButton3.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton3.Name = "ToolStripDropDownButton3"
        Me.ToolStripDropDownButton3.Size = New System.Drawing.Size(148, 47)
        Me.ToolStripDropDownButton3.Text = "Fertigungsartikel"
        '
        'ToolStripMenuItemAlufensterbank
        '
        Me.ToolStripMenuItemAlufensterbank.Name = "ToolStripMenuItemAlufensterbank"
        Me.ToolStripMenuItemAlufensterbank.Size = New System.Drawing.Size(232, 22)
        Me.ToolStripMenuItemAlufensterbank.Text = "Alu Fensterbank"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(229, 6)
        '
        'InnenfensterbankSprelaToolStripMenuItem
        '
        Me.InnenfensterbankSprelaToolStripMenuItem.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.InnenfensterbankSprelaToolStripMenuItem.Name = "InnenfensterbankSprelaToolStripMenuItem"
        Me.InnenfensterbankSprelaToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.InnenfensterbankSprelaToolStripMenuItem.Text = "Innenfensterbank Werzalit"
        '
        'ToolStripMenuItemIFBSprela
        '
        Me.ToolStripMenuItemIFBSprela.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.ToolStripMenuItemIFBSprela.Name = "ToolStripMenuItemIFBSprela"
        Me.ToolStripMenuItemIFBSprela.Size = New System.Drawing.Size(232, 22)
        Me.ToolStripMenuItemIFBSprela.Text = "Innenfensterbank Sprela"
        '
        'InnenfensterbankGreenteQToolStripMenuItem
        '
        Me.InnenfensterbankGreenteQToolStripMenuItem.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.InnenfensterbankGreenteQToolStripMenuItem.Name = "InnenfensterbankGreenteQToolStripMenuItem"
        Me.InnenfensterbankGreenteQToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.InnenfensterbankGreenteQToolStripMenuItem.Text = "Innenfensterbank greenteQ"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(229, 6)
        '
        'DatenAktualisierenToolStripMenuItem
        '
        Me.DatenAktualisierenToolStripMenuItem.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.DatenAktualisierenToolStripMenuItem.Name = "DatenAktualisierenToolStripMenuItem"
        Me.DatenAktualisierenToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.DatenAktualisierenToolStripMenuItem.Text = "Daten aktualisieren"
        '
        'ToolStripButtonAuftraegeVerwalten
        '
        Me.ToolStripButtonAuftraegeVerwalten.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonAuftraegeVerwalten.Image = CType(resources.GetObject("ToolStripButtonAuftraegeVerwalten.Image"), System.Drawing.Image)
        Me.ToolStripButtonAuftraegeVerwalten.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonAuftraegeVerwalten.Name = "ToolStripButtonAuftraegeVerwalten"
        Me.ToolStripButtonAuftraegeVerwalten.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.ToolStripButtonAuftraegeVerwalten.Size = New System.Drawing.Size(42, 47)
        Me.ToolStripButtonAuftraegeVerwalten.Text = "Bestellungen"
        Me.ToolStripButtonAuftraegeVerwalten.Visible = False
        '
        'ToolStripButtonEinstellungen
        '
        Me.ToolStripButtonEinstellungen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonEinstellungen.Image = CType(resources.GetObject("ToolStripButtonEinstellungen.Image"), System.Drawing.Image)
        Me.ToolStripButtonEinstellungen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonEinstellungen.Margin = New System.Windows.Forms.Padding(20, 1, 0, 2)
        Me.ToolStripButtonEinstellungen.Name = "ToolStripButtonEinstellungen"
        Me.ToolStripButtonEinstellungen.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.ToolStripButtonEinstellungen.Size = New System.Drawing.Size(42, 47)
        Me.ToolStripButtonEinstellungen.Text = "Einstellungen"
        Me.ToolStripButtonEinstellungen.Visible = False
        '
        'ToolStripButtonZugang
        '
        Me.ToolStripButtonZugang.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonZugang.Image = CType(resources.GetObject("ToolStripButtonZugang.Image"), System.Drawing.Image)
        Me.ToolStripButtonZugang.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonZugang.Name = "ToolStripButtonZugang"
        Me.ToolStripButtonZugang.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.ToolStripButtonZugang.Size = New System.Drawing.Size(42, 47)
        Me.ToolStripButtonZugang.Text = "Zugang"
        Me.ToolStripButtonZugang.Visible = False
        '
        'ToolStripButtonWebseite
        '
        Me.ToolStripButtonWebseite.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonWebseite.Image = CType(resources.GetObject("ToolStripButtonWebseite.Image"), System.Drawing.Image)
        Me.ToolStripButtonWebseite.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonWebseite.Name = "ToolStripButtonWebseite"
        Me.ToolStripButtonWebseite.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.ToolStripButtonWebseite.Size = New System.Drawing.Size(42, 47)
        Me.ToolStripButtonWebseite.Text = "Webseite"
        Me.ToolStripButtonWebseite.Visible = False
        '
        'ToolStripDropDownButton2
        '
        Me.ToolStripDropDownButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.KostenstellenLieferadressenLadenToolStripMenuItem, Me.BHT300ScannereinstellungenToolStripMenuItem, Me.BELSAROZugangsdatenToolStripMenuItem, Me.EinstellungenToolStripMenuItem, Me.ToolStripSeparator4, Me.ImportToolStripMenuItem, Me.ProgrammupdateToolStripMenuItem})
        Me.ToolStripDropDownButton2.Image = CType(resources.GetObject("ToolStripDropDownButton2.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton2.Name = "ToolStripDropDownButton2"
        Me.ToolStripDropDownButton2.Size = New System.Drawing.Size(128, 47)
        Me.ToolStripDropDownButton2.Text = "&Einstellungen"
        '
        'KostenstellenLieferadressenLadenToolStripMenuItem
        '
        Me.KostenstellenLieferadressenLadenToolStripMenuItem.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.KostenstellenLieferadressenLadenToolStripMenuItem.Name = "KostenstellenLieferadressenLadenToolStripMenuItem"
        Me.KostenstellenLieferadressenLadenToolStripMenuItem.Size = New System.Drawing.Size(250, 22)
        Me.KostenstellenLieferadressenLadenToolStripMenuItem.Text = "&Lieferadressen aktualisieren"
        '
        'BHT300ScannereinstellungenToolStripMenuItem
        '
        Me.BHT300ScannereinstellungenToolStripMenuItem.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.BHT300ScannereinstellungenToolStripMenuItem.Name = "BHT300ScannereinstellungenToolStripMenuItem"
        Me.BHT300ScannereinstellungenToolStripMenuItem.Size = New System.Drawing.Size(250, 22)
        Me.BHT300ScannereinstellungenToolStripMenuItem.Text = "&BHT 300 Scannereinstellungen"
        '
        'BELSAROZugangsdatenToolStripMenuItem
        '
        Me.BELSAROZugangsdatenToolStripMenuItem.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.BELSAROZugangsdatenToolStripMenuItem.Name = "BELSAROZugangsdatenToolStripMenuItem"
        Me.BELSAROZugangsdatenToolStripMenuItem.Size = New System.Drawing.Size(250, 22)
        Me.BELSAROZugangsdatenToolStripMenuItem.Text = "&BELSARO Zugangsdaten"
        '
        'EinstellungenToolStripMenuItem
        '
        Me.EinstellungenToolStripMenuItem.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.EinstellungenToolStripMenuItem.Name = "EinstellungenToolStripMenuItem"
        Me.EinstellungenToolStripMenuItem.Size = New System.Drawing.Size(250, 22)
        Me.EinstellungenToolStripMenuItem.Text = "&Einstellungen"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(247, 6)
        '
        'ImportToolStripMenuItem
        '
        Me.ImportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StammdatenToolStripMenuItem, Me.KlaesToolStripMenuItem})
        Me.ImportToolStripMenuItem.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.ImportToolStripMenuItem.Name = "ImportToolStripMenuItem"
        Me.ImportToolStripMenuItem.Size = New System.Drawing.Size(250, 22)
        Me.ImportToolStripMenuItem.Text = "Import"
        Me.ImportToolStripMenuItem.Visible = False
        '
        'StammdatenToolStripMenuItem
        '
        Me.StammdatenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CSVFormat10ToolStripMenuItem})
        Me.StammdatenToolStripMenuItem.Name = "StammdatenToolStripMenuItem"
        Me.StammdatenToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.StammdatenToolStripMenuItem.Text = "Rehau"
        '
        'CSVFormat10ToolStripMenuItem
        '
        Me.CSVFormat10ToolStripMenuItem.Name = "CSVFormat10ToolStripMenuItem"
        Me.CSVFormat10ToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.CSVFormat10ToolStripMenuItem.Text = "CSV Format 1.0"
        '
        'KlaesToolStripMenuItem
        '
        Me.KlaesToolStripMenuItem.Name = "KlaesToolStripMenuItem"
        Me.KlaesToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.KlaesToolStripMenuItem.Text = "Klaes"
        '
        'ProgrammupdateToolStripMenuItem
        '
        Me.ProgrammupdateToolStripMenuItem.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.ProgrammupdateToolStripMenuItem.Name = "ProgrammupdateToolStripMenuItem"
        Me.ProgrammupdateToolStripMenuItem.Size = New System.Drawing.Size(250, 22)
        Me.ProgrammupdateToolStripMenuItem.Text = "Programmupdate"
        '
        'LaberZugang
        '
        Me.LaberZugang.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.LaberZugang.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaberZugang.ForeColor = System.Drawing.Color.DarkGray
        Me.LaberZugang.Margin = New System.Windows.Forms.Padding(0, 10, 0, 2)
        Me.LaberZugang.Name = "LaberZugang"
        Me.LaberZugang.Size = New System.Drawing.Size(85, 38)
        Me.LaberZugang.Text = "BELSARO Zugang"
        Me.LaberZugang.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ToolStripButtoneasyScanHomepage
        '
        Me.ToolStripButtoneasyScanHomepage.Image = CType(resources.GetObject("ToolStripButtoneasyScanHomepage.Image"), System.Drawing.Image)
        Me.ToolStripButtoneasyScanHomepage.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtoneasyScanHomepage.Name = "ToolStripButtoneasyScanHomepage"
        Me.ToolStripButtoneasyScanHomepage.Size = New System.Drawing.Size(64, 47)
        Me.ToolStripButtoneasyScanHomepage.Text = "eas"
        Me.ToolStripButtoneasyScanHomepage.Visible = False
        '
        'ToolStripDropDownButton4
        '
        Me.ToolStripDropDownButton4.Image = CType(resources.GetObject("ToolStripDropDownButton4.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton4.Name = "ToolStripDropDownButton4"
        Me.ToolStripDropDownButton4.Size = New System.Drawing.Size(68, 47)
        Me.ToolStripDropDownButton4.Text = "VB"
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.GroupBox6)
        Me.GroupBox3.Controls.Add(Me.GroupBox5)
        Me.GroupBox3.Controls.Add(Me.GroupBox4)
        Me.GroupBox3.Controls.Add(Me.GroupBox2)
        Me.GroupBox3.Location = New System.Drawing.Point(4, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(750, 519)
        Me.GroupBox3.TabIndex = 6
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Auftrag"
        '
        'GroupBox6
        '
        Me.GroupBox6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox6.Controls.Add(Me.ListBoxKataloge)
        Me.GroupBox6.Location = New System.Drawing.Point(616, 19)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(128, 213)
        Me.GroupBox6.TabIndex = 23
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Kataloge"
        Me.GroupBox6.Visible = False
        '
        'ListBoxKataloge
        '
        Me.ListBoxKataloge.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListBoxKataloge.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBoxKataloge.FormattingEnabled = True
        Me.ListBoxKataloge.ItemHeight = 15
        Me.ListBoxKataloge.Location = New System.Drawing.Point(6, 19)
        Me.ListBoxKataloge.Name = "ListBoxKataloge"
        Me.ListBoxKataloge.Size = New System.Drawing.Size(116, 184)
        Me.ListBoxKataloge.TabIndex = 0
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.Controls.Add(Me.DataGridViewBestellpositionen)
        Me.GroupBox5.Controls.Add(Me.LabelWeitereBestellmöglichkeiten)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 238)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(738, 275)
        Me.GroupBox5.TabIndex = 22
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Sammelkorb"
        '
        'DataGridViewBestellpositionen
        '
        Me.DataGridViewBestellpositionen.AllowUserToAddRows = False
        Me.DataGridViewBestellpositionen.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewBestellpositionen.AutoGenerateColumns = False
        Me.DataGridViewBestellpositionen.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DataGridViewBestellpositionen.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewBestellpositionen.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.BestellmengeDataGridViewTextBoxColumn, Me.LieferbareMenge, Me.BezeichnungkurzDataGridViewTextBoxColumn1, Me.Preis, Me.Preisdimension, Me.PreisSumme, Me.BELSAROArtikelnummerDataGridViewTextBoxColumn1, Me.ProduzentenArtikelnummer, Me.BELSAROInformation, Me.DataGridViewTextBoxRichtmenge, Me.MngEn})
        Me.DataGridViewBestellpositionen.DataMember = "Auftragspositionen"
        Me.DataGridViewBestellpositionen.DataSource = Me.DsLorvinixDB1
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewBestellpositionen.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewBestellpositionen.Location = New System.Drawing.Point(3, 16)
        Me.DataGridViewBestellpositionen.Name = "DataGridViewBestellpositionen"
        Me.DataGridViewBestellpositionen.RowHeadersWidth = 25
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewBestellpositionen.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewBestellpositionen.Size = New System.Drawing.Size(732, 253)
        Me.DataGridViewBestellpositionen.TabIndex = 12
        '
        'BestellmengeDataGridViewTextBoxColumn
        '
        Me.BestellmengeDataGridViewTextBoxColumn.DataPropertyName = "Bestellmenge"
        dataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.BestellmengeDataGridViewTextBoxColumn.DefaultCellStyle = dataGridViewCellStyle16
        Me.BestellmengeDataGridViewTextBoxColumn.HeaderText = "Best. Menge"
        Me.BestellmengeDataGridViewTextBoxColumn.Name = "BestellmengeDataGridViewTextBoxColumn"
        Me.BestellmengeDataGridViewTextBoxColumn.Width = 50
        '
        'LieferbareMenge
        '
        Me.LieferbareMenge.DataPropertyName = "LieferbareMenge"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.LieferbareMenge.DefaultCellStyle = DataGridViewCellStyle7
        Me.LieferbareMenge.FillWeight = 160.0!
        Me.LieferbareMenge.HeaderText = "Voraussichtliche Lieferung"
        Me.LieferbareMenge.Name = "LieferbareMenge"
        Me.LieferbareMenge.ToolTipText = "Voraussichtliche Lieferung"
        Me.LieferbareMenge.Width = 160
        '
        'BezeichnungkurzDataGridViewTextBoxColumn1
        '
        Me.BezeichnungkurzDataGridViewTextBoxColumn1.DataPropertyName = "Bezeichnungkurz"
        Me.BezeichnungkurzDataGridViewTextBoxColumn1.HeaderText = "Bezeichnung"
        Me.BezeichnungkurzDataGridViewTextBoxColumn1.Name = "BezeichnungkurzDataGridViewTextBoxColumn1"
        Me.BezeichnungkurzDataGridViewTextBoxColumn1.Width = 145
        '
        'Preis
        '
        Me.Preis.DataPropertyName = "Preis"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.Format = "0.00"
        DataGridViewCellStyle8.NullValue = Nothing
        Me.Preis.DefaultCellStyle = DataGridViewCellStyle8
        Me.Preis.HeaderText = "Preis"
        Me.Preis.Name = "Preis"
        Me.Preis.Width = 50
        '
        'Preisdimension
        '
        Me.Preisdimension.DataPropertyName = "Preisdimension"
        Me.Preisdimension.HeaderText = "Preisdi."
        Me.Preisdimension.Name = "Preisdimension"
        Me.Preisdimension.Width = 50
        '
        'PreisSumme
        '
        Me.PreisSumme.DataPropertyName = "PreisSumme"
        Me.PreisSumme.HeaderText = "Gesamt"
        Me.PreisSumme.Name = "PreisSumme"
        Me.PreisSumme.Width = 58
        '
        'BELSAROArtikelnummerDataGridViewTextBoxColumn1
        '
        Me.BELSAROArtikelnummerDataGridViewTextBoxColumn1.DataPropertyName = "BELSAROArtikelnummer"
        Me.BELSAROArtikelnummerDataGridViewTextBoxColumn1.HeaderText = "BELSAROArtikelnummer"
        Me.BELSAROArtikelnummerDataGridViewTextBoxColumn1.Name = "BELSAROArtikelnummerDataGridViewTextBoxColumn1"
        '
        'ProduzentenArtikelnummer
        '
        Me.ProduzentenArtikelnummer.DataPropertyName = "ProduzentenArtikelnummer"
        Me.ProduzentenArtikelnummer.HeaderText = "Pro.Art.Nr."
        Me.ProduzentenArtikelnummer.Name = "ProduzentenArtikelnummer"
        Me.ProduzentenArtikelnummer.Width = 120
        '
        'BELSAROInformation
        '
        Me.BELSAROInformation.DataPropertyName = "BELSAROInformation"
        Me.BELSAROInformation.HeaderText = "BELSARO Information"
        Me.BELSAROInformation.Name = "BELSAROInformation"
        '
        'DataGridViewTextBoxRichtmenge
        '
        Me.DataGridViewTextBoxRichtmenge.DataPropertyName = "Richtmenge"
        Me.DataGridViewTextBoxRichtmenge.HeaderText = "Richtmenge"
        Me.DataGridViewTextBoxRichtmenge.Name = "DataGridViewTextBoxRichtmenge"
        '
        'MngEn
        '
        Me.MngEn.DataPropertyName = "MngEn"
        Me.MngEn.HeaderText = "Mengeneinheit"
        Me.MngEn.Name = "MngEn"
        '
        'LabelWeitereBestellmöglichkeiten
        '
        Me.LabelWeitereBestellmöglichkeiten.AutoSize = True
        Me.LabelWeitereBestellmöglichkeiten.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelWeitereBestellmöglichkeiten.Location = New System.Drawing.Point(604, -8)
        Me.LabelWeitereBestellmöglichkeiten.Name = "LabelWeitereBestellmöglichkeiten"
        Me.LabelWeitereBestellmöglichkeiten.Size = New System.Drawing.Size(9, 9)
        Me.LabelWeitereBestellmöglichkeiten.TabIndex = 21
        Me.LabelWeitereBestellmöglichkeiten.Text = "_"
        Me.LabelWeitereBestellmöglichkeiten.Visible = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.TextBoxHausnummer)
        Me.GroupBox4.Controls.Add(Me.RadioButtonPaketdienstKeineFreieAdresse)
        Me.GroupBox4.Controls.Add(Me.TextBoxKontaktName)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.TextBoxLiefLand)
        Me.GroupBox4.Controls.Add(Me.LabelKostenstelle)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.TextBoxLiefName2)
        Me.GroupBox4.Controls.Add(Me.LinkLabelLieferanschriftwaehlen)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.RadioButtonTour)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.RadioButtonPaketdienst)
        Me.GroupBox4.Controls.Add(Me.TextBoxLiefTel)
        Me.GroupBox4.Controls.Add(Me.TextBoxLiefName1)
        Me.GroupBox4.Controls.Add(Me.TextBoxLiefOrt)
        Me.GroupBox4.Controls.Add(Me.TextBoxLiefStr)
        Me.GroupBox4.Controls.Add(Me.TextBoxLiefPLZ)
        Me.GroupBox4.Location = New System.Drawing.Point(178, 19)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(423, 213)
        Me.GroupBox4.TabIndex = 20
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Lieferanschrift"
        '
        'TextBoxHausnummer
        '
        Me.TextBoxHausnummer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxHausnummer.Location = New System.Drawing.Point(331, 95)
        Me.TextBoxHausnummer.Name = "TextBoxHausnummer"
        Me.TextBoxHausnummer.Size = New System.Drawing.Size(80, 22)
        Me.TextBoxHausnummer.TabIndex = 35
        '
        'RadioButtonPaketdienstKeineFreieAdresse
        '
        Me.RadioButtonPaketdienstKeineFreieAdresse.AutoSize = True
        Me.RadioButtonPaketdienstKeineFreieAdresse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonPaketdienstKeineFreieAdresse.Location = New System.Drawing.Point(197, 19)
        Me.RadioButtonPaketdienstKeineFreieAdresse.Name = "RadioButtonPaketdienstKeineFreieAdresse"
        Me.RadioButtonPaketdienstKeineFreieAdresse.Size = New System.Drawing.Size(97, 20)
        Me.RadioButtonPaketdienstKeineFreieAdresse.TabIndex = 34
        Me.RadioButtonPaketdienstKeineFreieAdresse.TabStop = True
        Me.RadioButtonPaketdienstKeineFreieAdresse.Text = "Paketdienst"
        Me.RadioButtonPaketdienstKeineFreieAdresse.UseVisualStyleBackColor = True
        '
        'TextBoxKontaktName
        '
        Me.TextBoxKontaktName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxKontaktName.Location = New System.Drawing.Point(106, 170)
        Me.TextBoxKontaktName.Name = "TextBoxKontaktName"
        Me.TextBoxKontaktName.Size = New System.Drawing.Size(170, 22)
        Me.TextBoxKontaktName.TabIndex = 33
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 148)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(31, 13)
        Me.Label9.TabIndex = 32
        Me.Label9.Text = "Land"
        '
        'TextBoxLiefLand
        '
        Me.TextBoxLiefLand.Enabled = False
        Me.TextBoxLiefLand.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLiefLand.Location = New System.Drawing.Point(106, 145)
        Me.TextBoxLiefLand.Name = "TextBoxLiefLand"
        Me.TextBoxLiefLand.Size = New System.Drawing.Size(305, 22)
        Me.TextBoxLiefLand.TabIndex = 31
        Me.TextBoxLiefLand.Text = "DE"
        '
        'LabelKostenstelle
        '
        Me.LabelKostenstelle.AutoSize = True
        Me.LabelKostenstelle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelKostenstelle.Location = New System.Drawing.Point(104, 195)
        Me.LabelKostenstelle.Name = "LabelKostenstelle"
        Me.LabelKostenstelle.Size = New System.Drawing.Size(9, 9)
        Me.LabelKostenstelle.TabIndex = 30
        Me.LabelKostenstelle.Text = "0"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 75)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(47, 13)
        Me.Label5.TabIndex = 29
        Me.Label5.Text = "Name 2:"
        '
        'TextBoxLiefName2
        '
        Me.TextBoxLiefName2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLiefName2.Location = New System.Drawing.Point(106, 70)
        Me.TextBoxLiefName2.Name = "TextBoxLiefName2"
        Me.TextBoxLiefName2.Size = New System.Drawing.Size(305, 22)
        Me.TextBoxLiefName2.TabIndex = 28
        '
        'LinkLabelLieferanschriftwaehlen
        '
        Me.LinkLabelLieferanschriftwaehlen.AutoSize = True
        Me.LinkLabelLieferanschriftwaehlen.Location = New System.Drawing.Point(301, 197)
        Me.LinkLabelLieferanschriftwaehlen.Name = "LinkLabelLieferanschriftwaehlen"
        Me.LinkLabelLieferanschriftwaehlen.Size = New System.Drawing.Size(110, 13)
        Me.LinkLabelLieferanschriftwaehlen.TabIndex = 27
        Me.LinkLabelLieferanschriftwaehlen.TabStop = True
        Me.LinkLabelLieferanschriftwaehlen.Text = "Lieferanschrift wählen"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 173)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(81, 13)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "Name / Tel.Nr.:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 125)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(55, 13)
        Me.Label7.TabIndex = 25
        Me.Label7.Text = "PLZ / Ort:"
        '
        'RadioButtonTour
        '
        Me.RadioButtonTour.AutoSize = True
        Me.RadioButtonTour.Checked = True
        Me.RadioButtonTour.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonTour.Location = New System.Drawing.Point(106, 19)
        Me.RadioButtonTour.Name = "RadioButtonTour"
        Me.RadioButtonTour.Size = New System.Drawing.Size(85, 20)
        Me.RadioButtonTour.TabIndex = 15
        Me.RadioButtonTour.TabStop = True
        Me.RadioButtonTour.Text = "BELSARO Tour"
        Me.RadioButtonTour.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 100)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(67, 13)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "Strasse / Nr:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 50)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(38, 13)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "Name:"
        '
        'RadioButtonPaketdienst
        '
        Me.RadioButtonPaketdienst.AutoSize = True
        Me.RadioButtonPaketdienst.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonPaketdienst.Location = New System.Drawing.Point(300, 19)
        Me.RadioButtonPaketdienst.Name = "RadioButtonPaketdienst"
        Me.RadioButtonPaketdienst.Size = New System.Drawing.Size(111, 20)
        Me.RadioButtonPaketdienst.TabIndex = 16
        Me.RadioButtonPaketdienst.Text = "Freie Adresse"
        Me.RadioButtonPaketdienst.UseVisualStyleBackColor = True
        '
        'TextBoxLiefTel
        '
        Me.TextBoxLiefTel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLiefTel.Location = New System.Drawing.Point(282, 170)
        Me.TextBoxLiefTel.Name = "TextBoxLiefTel"
        Me.TextBoxLiefTel.Size = New System.Drawing.Size(129, 22)
        Me.TextBoxLiefTel.TabIndex = 22
        '
        'TextBoxLiefName1
        '
        Me.TextBoxLiefName1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLiefName1.Location = New System.Drawing.Point(106, 45)
        Me.TextBoxLiefName1.Name = "TextBoxLiefName1"
        Me.TextBoxLiefName1.Size = New System.Drawing.Size(305, 22)
        Me.TextBoxLiefName1.TabIndex = 17
        '
        'TextBoxLiefOrt
        '
        Me.TextBoxLiefOrt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLiefOrt.Location = New System.Drawing.Point(167, 120)
        Me.TextBoxLiefOrt.Name = "TextBoxLiefOrt"
        Me.TextBoxLiefOrt.Size = New System.Drawing.Size(244, 22)
        Me.TextBoxLiefOrt.TabIndex = 21
        '
        'TextBoxLiefStr
        '
        Me.TextBoxLiefStr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLiefStr.Location = New System.Drawing.Point(106, 95)
        Me.TextBoxLiefStr.Name = "TextBoxLiefStr"
        Me.TextBoxLiefStr.Size = New System.Drawing.Size(219, 22)
        Me.TextBoxLiefStr.TabIndex = 18
        '
        'TextBoxLiefPLZ
        '
        Me.TextBoxLiefPLZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLiefPLZ.Location = New System.Drawing.Point(106, 120)
        Me.TextBoxLiefPLZ.Name = "TextBoxLiefPLZ"
        Me.TextBoxLiefPLZ.Size = New System.Drawing.Size(58, 22)
        Me.TextBoxLiefPLZ.TabIndex = 20
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.LabelKommissionFesterWert)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.TextBoxAuftragsbemerkung)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.DateTimePickerWunschLiefertermin)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.TextBoxKommission)
        Me.GroupBox2.Controls.Add(Me.CheckBoxTeillieferung)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 19)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(166, 213)
        Me.GroupBox2.TabIndex = 20
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Kopfdaten"
        '
        'LabelKommissionFesterWert
        '
        Me.LabelKommissionFesterWert.AutoSize = True
        Me.LabelKommissionFesterWert.BackColor = System.Drawing.SystemColors.Window
        Me.LabelKommissionFesterWert.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelKommissionFesterWert.Location = New System.Drawing.Point(7, 39)
        Me.LabelKommissionFesterWert.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelKommissionFesterWert.Name = "LabelKommissionFesterWert"
        Me.LabelKommissionFesterWert.Size = New System.Drawing.Size(0, 13)
        Me.LabelKommissionFesterWert.TabIndex = 22
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 13)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "Wunschliefertermin:"
        '
        'TextBoxAuftragsbemerkung
        '
        Me.TextBoxAuftragsbemerkung.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAuftragsbemerkung.Location = New System.Drawing.Point(6, 125)
        Me.TextBoxAuftragsbemerkung.MaxLength = 60
        Me.TextBoxAuftragsbemerkung.Multiline = True
        Me.TextBoxAuftragsbemerkung.Name = "TextBoxAuftragsbemerkung"
        Me.TextBoxAuftragsbemerkung.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBoxAuftragsbemerkung.Size = New System.Drawing.Size(151, 58)
        Me.TextBoxAuftragsbemerkung.TabIndex = 16
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 109)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(138, 13)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Interne Auftragsbemerkung:"
        '
        'DateTimePickerWunschLiefertermin
        '
        Me.DateTimePickerWunschLiefertermin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePickerWunschLiefertermin.Location = New System.Drawing.Point(6, 80)
        Me.DateTimePickerWunschLiefertermin.Name = "DateTimePickerWunschLiefertermin"
        Me.DateTimePickerWunschLiefertermin.Size = New System.Drawing.Size(151, 20)
        Me.DateTimePickerWunschLiefertermin.TabIndex = 20
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Kommission:"
        '
        'TextBoxKommission
        '
        Me.TextBoxKommission.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxKommission.Location = New System.Drawing.Point(6, 35)
        Me.TextBoxKommission.MaxLength = 20
        Me.TextBoxKommission.Name = "TextBoxKommission"
        Me.TextBoxKommission.Size = New System.Drawing.Size(151, 22)
        Me.TextBoxKommission.TabIndex = 4
        Me.TextBoxKommission.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CheckBoxTeillieferung
        '
        Me.CheckBoxTeillieferung.AutoSize = True
        Me.CheckBoxTeillieferung.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxTeillieferung.Location = New System.Drawing.Point(9, 186)
        Me.CheckBoxTeillieferung.Name = "CheckBoxTeillieferung"
        Me.CheckBoxTeillieferung.Size = New System.Drawing.Size(145, 20)
        Me.CheckBoxTeillieferung.TabIndex = 19
        Me.CheckBoxTeillieferung.Text = "Teillieferung erlaubt"
        Me.CheckBoxTeillieferung.UseVisualStyleBackColor = True
        '
        'ToolStrip2
        '
        Me.ToolStrip2.AutoSize = False
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSplitButton1, Me.ToolStripButton1, Me.ToolStripButtonLorvinixEasyScan, Me.ToolStripProgressBarPreisLiferzeit, Me.ToolStripLabelPreisupdate})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 575)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(1049, 50)
        Me.ToolStrip2.TabIndex = 7
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'ToolStripSplitButton1
        '
        Me.ToolStripSplitButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemAuftragÜbermitteln, Me.AuftragZurVBHÜbermittelnUndDruckenToolStripMenuItem, Me.SammelkorbAlsInventurÜbermittelnToolStripMenuItem, Me.ToolStripSeparator1, Me.ToolStripMenuItemPreisUndLieferzeitPruefen, Me.AufschlagsrechnerFürPreisfeldToolStripMenuItem, Me.ToolStripSeparator2, Me.AuftragAlsBestellvorschlagSpeichernToolStripMenuItem, Me.SammelkorbExportToolStripMenuItem, Me.ToolStripSeparator3, Me.SammelkorbDruckenToolStripMenuItem, Me.ToolStripSeparator5, Me.AuftragLöschenToolStripMenuItem})
        Me.ToolStripSplitButton1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripSplitButton1.Image = CType(resources.GetObject("ToolStripSplitButton1.Image"), System.Drawing.Image)
        Me.ToolStripSplitButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton1.Name = "ToolStripSplitButton1"
        Me.ToolStripSplitButton1.Size = New System.Drawing.Size(191, 47)
        Me.ToolStripSplitButton1.Text = "Sammelkorb Funktionen"
        '
        'ToolStripMenuItemAuftragÜbermitteln
        '
        Me.ToolStripMenuItemAuftragÜbermitteln.Image = CType(resources.GetObject("ToolStripMenuItemAuftragÜbermitteln.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemAuftragÜbermitteln.Name = "ToolStripMenuItemAuftragÜbermitteln"
        Me.ToolStripMenuItemAuftragÜbermitteln.Size = New System.Drawing.Size(406, 22)
        Me.ToolStripMenuItemAuftragÜbermitteln.Text = "Sammelkorb als Auftrag zur BELSARO übermitteln"
        '
        'AuftragZurVBHÜbermittelnUndDruckenToolStripMenuItem
        '
        Me.AuftragZurVBHÜbermittelnUndDruckenToolStripMenuItem.Image = CType(resources.GetObject("AuftragZurVBHÜbermittelnUndDruckenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AuftragZurVBHÜbermittelnUndDruckenToolStripMenuItem.Name = "AuftragZurVBHÜbermittelnUndDruckenToolStripMenuItem"
        Me.AuftragZurVBHÜbermittelnUndDruckenToolStripMenuItem.Size = New System.Drawing.Size(406, 22)
        Me.AuftragZurVBHÜbermittelnUndDruckenToolStripMenuItem.Text = "Sammelkorb als Auftrag zur BELSARO übermitteln und drucken"
        '
        'SammelkorbAlsInventurÜbermittelnToolStripMenuItem
        '
        Me.SammelkorbAlsInventurÜbermittelnToolStripMenuItem.Image = CType(resources.GetObject("SammelkorbAlsInventurÜbermittelnToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SammelkorbAlsInventurÜbermittelnToolStripMenuItem.Name = "SammelkorbAlsInventurÜbermittelnToolStripMenuItem"
        Me.SammelkorbAlsInventurÜbermittelnToolStripMenuItem.Size = New System.Drawing.Size(406, 22)
        Me.SammelkorbAlsInventurÜbermittelnToolStripMenuItem.Text = "Sammelkorb für eine Inventurauswertung übermitteln"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(403, 6)
        '
        'ToolStripMenuItemPreisUndLieferzeitPruefen
        '
        Me.ToolStripMenuItemPreisUndLieferzeitPruefen.Image = CType(resources.GetObject("ToolStripMenuItemPreisUndLieferzeitPruefen.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemPreisUndLieferzeitPruefen.Name = "ToolStripMenuItemPreisUndLieferzeitPruefen"
        Me.ToolStripMenuItemPreisUndLieferzeitPruefen.Size = New System.Drawing.Size(406, 22)
        Me.ToolStripMenuItemPreisUndLieferzeitPruefen.Text = "Preis und Liefermenge prüfen"
        '
        'AufschlagsrechnerFürPreisfeldToolStripMenuItem
        '
        Me.AufschlagsrechnerFürPreisfeldToolStripMenuItem.Image = CType(resources.GetObject("AufschlagsrechnerFürPreisfeldToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AufschlagsrechnerFürPreisfeldToolStripMenuItem.Name = "AufschlagsrechnerFürPreisfeldToolStripMenuItem"
        Me.AufschlagsrechnerFürPreisfeldToolStripMenuItem.Size = New System.Drawing.Size(406, 22)
        Me.AufschlagsrechnerFürPreisfeldToolStripMenuItem.Text = "Aufschlagsrechner für Preisspalte"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(403, 6)
        '
        'AuftragAlsBestellvorschlagSpeichernToolStripMenuItem
        '
        Me.AuftragAlsBestellvorschlagSpeichernToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AlsBestellvorschlagSpeichernToolStripMenuItem, Me.ToolStripSeparator11, Me.OnlineAlsBELSARO24BestellvorschlagSpeichernToolStripMenuItem, Me.OnlineAlsBELSARO24ScanbestellvorschlagSpeichernToolStripMenuItem})
        Me.AuftragAlsBestellvorschlagSpeichernToolStripMenuItem.Image = CType(resources.GetObject("AuftragAlsBestellvorschlagSpeichernToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AuftragAlsBestellvorschlagSpeichernToolStripMenuItem.Name = "AuftragAlsBestellvorschlagSpeichernToolStripMenuItem"
        Me.AuftragAlsBestellvorschlagSpeichernToolStripMenuItem.Size = New System.Drawing.Size(406, 22)
        Me.AuftragAlsBestellvorschlagSpeichernToolStripMenuItem.Text = "Sammelkorb als Bestellvorschlag speichern"
        '
        'AlsBestellvorschlagSpeichernToolStripMenuItem
        '
        Me.AlsBestellvorschlagSpeichernToolStripMenuItem.Name = "AlsBestellvorschlagSpeichernToolStripMenuItem"
        Me.AlsBestellvorschlagSpeichernToolStripMenuItem.Size = New System.Drawing.Size(336, 22)
        Me.AlsBestellvorschlagSpeichernToolStripMenuItem.Text = "Standard als Bestellvorschlag speichern"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(333, 6)
        '
        'OnlineAlsBELSARO24BestellvorschlagSpeichernToolStripMenuItem
        '
        Me.OnlineAlsBELSARO24BestellvorschlagSpeichernToolStripMenuItem.Name = "OnlineAlsBELSARO24BestellvorschlagSpeichernToolStripMenuItem"
        Me.OnlineAlsBELSARO24BestellvorschlagSpeichernToolStripMenuItem.Size = New System.Drawing.Size(336, 22)
        Me.OnlineAlsBELSARO24BestellvorschlagSpeichernToolStripMenuItem.Text = "In CLOUD als Bestellvorschlag speichern"
        '
        'OnlineAlsBELSARO24ScanbestellvorschlagSpeichernToolStripMenuItem
        '
        Me.OnlineAlsBELSARO24ScanbestellvorschlagSpeichernToolStripMenuItem.Name = "OnlineAlsBELSARO24ScanbestellvorschlagSpeichernToolStripMenuItem"
        Me.OnlineAlsBELSARO24ScanbestellvorschlagSpeichernToolStripMenuItem.Size = New System.Drawing.Size(336, 22)
        Me.OnlineAlsBELSARO24ScanbestellvorschlagSpeichernToolStripMenuItem.Text = "In CLOUD als Scan Bestellvorschlag speichern"
        '
        'SammelkorbExportToolStripMenuItem
        '
        Me.SammelkorbExportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VamosFormat10ToolStripMenuItem, Me.CANTORToolStripMenuItem, Me.BDSCSVFormat10ToolStripMenuItem, Me.CSVFormatBELSAROToolStripMenuItem, Me.ExcelExportExcelMussInstalliertSeinToolStripMenuItem})
        Me.SammelkorbExportToolStripMenuItem.Image = CType(resources.GetObject("SammelkorbExportToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SammelkorbExportToolStripMenuItem.Name = "SammelkorbExportToolStripMenuItem"
        Me.SammelkorbExportToolStripMenuItem.Size = New System.Drawing.Size(406, 22)
        Me.SammelkorbExportToolStripMenuItem.Text = "Sammelkorb Export"
        '
        'VamosFormat10ToolStripMenuItem
        '
        Me.VamosFormat10ToolStripMenuItem.Name = "VamosFormat10ToolStripMenuItem"
        Me.VamosFormat10ToolStripMenuItem.Size = New System.Drawing.Size(305, 22)
        Me.VamosFormat10ToolStripMenuItem.Text = "Vamos XML Format Version 1.1"
        '
        'CANTORToolStripMenuItem
        '
        Me.CANTORToolStripMenuItem.Name = "CANTORToolStripMenuItem"
        Me.CANTORToolStripMenuItem.Size = New System.Drawing.Size(305, 22)
        Me.CANTORToolStripMenuItem.Text = "CANTOR XML Format 1.0"
        '
        'BDSCSVFormat10ToolStripMenuItem
        '
        Me.BDSCSVFormat10ToolStripMenuItem.Name = "BDSCSVFormat10ToolStripMenuItem"
        Me.BDSCSVFormat10ToolStripMenuItem.Size = New System.Drawing.Size(305, 22)
        Me.BDSCSVFormat10ToolStripMenuItem.Text = "BDS CSV Format 1.0"
        '
        'CSVFormatBELSAROToolStripMenuItem
        '
        Me.CSVFormatBELSAROToolStripMenuItem.Name = "CSVFormatBELSAROToolStripMenuItem"
        Me.CSVFormatBELSAROToolStripMenuItem.Size = New System.Drawing.Size(305, 22)
        Me.CSVFormatBELSAROToolStripMenuItem.Text = "BELSARO CSV Format"
        '
        'ExcelExportExcelMussInstalliertSeinToolStripMenuItem
        '
        Me.ExcelExportExcelMussInstalliertSeinToolStripMenuItem.Name = "ExcelExportExcelMussInstalliertSeinToolStripMenuItem"
        Me.ExcelExportExcelMussInstalliertSeinToolStripMenuItem.Size = New System.Drawing.Size(305, 22)
        Me.ExcelExportExcelMussInstalliertSeinToolStripMenuItem.Text = "Excel Export (Excel muss installiert sein)"
        Me.ExcelExportExcelMussInstalliertSeinToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(403, 6)
        '
        'SammelkorbDruckenToolStripMenuItem
        '
        Me.SammelkorbDruckenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ListeDruckenToolStripMenuItem, Me.BarcodelisteDruckenToolStripMenuItem, Me.KatalogseiteDruckenToolStripMenuItem, Me.EtikettenDruckenToolStripMenuItem, Me.InternetseiteErstellenToolStripMenuItem})
        Me.SammelkorbDruckenToolStripMenuItem.Image = CType(resources.GetObject("SammelkorbDruckenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SammelkorbDruckenToolStripMenuItem.Name = "SammelkorbDruckenToolStripMenuItem"
        Me.SammelkorbDruckenToolStripMenuItem.Size = New System.Drawing.Size(406, 22)
        Me.SammelkorbDruckenToolStripMenuItem.Text = "Sammelkorb drucken"
        '
        'ListeDruckenToolStripMenuItem
        '
        Me.ListeDruckenToolStripMenuItem.Name = "ListeDruckenToolStripMenuItem"
        Me.ListeDruckenToolStripMenuItem.Size = New System.Drawing.Size(248, 22)
        Me.ListeDruckenToolStripMenuItem.Text = "Liste"
        '
        'BarcodelisteDruckenToolStripMenuItem
        '
        Me.BarcodelisteDruckenToolStripMenuItem.Name = "BarcodelisteDruckenToolStripMenuItem"
        Me.BarcodelisteDruckenToolStripMenuItem.Size = New System.Drawing.Size(248, 22)
        Me.BarcodelisteDruckenToolStripMenuItem.Text = "Barcodeliste"
        '
        'KatalogseiteDruckenToolStripMenuItem
        '
        Me.KatalogseiteDruckenToolStripMenuItem.Name = "KatalogseiteDruckenToolStripMenuItem"
        Me.KatalogseiteDruckenToolStripMenuItem.Size = New System.Drawing.Size(248, 22)
        Me.KatalogseiteDruckenToolStripMenuItem.Text = "Katalogseite"
        '
        'EtikettenDruckenToolStripMenuItem
        '
        Me.EtikettenDruckenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BELSAROStandardToolStripMenuItem, Me.BELSAROStandardMitPreisToolStripMenuItem, Me.ToolStripSeparator6, Me.BELSAROEtikett105X35ToolStripMenuItem})
        Me.EtikettenDruckenToolStripMenuItem.Name = "EtikettenDruckenToolStripMenuItem"
        Me.EtikettenDruckenToolStripMenuItem.Size = New System.Drawing.Size(248, 22)
        Me.EtikettenDruckenToolStripMenuItem.Text = "Etiketten"
        '
        'BELSAROStandardToolStripMenuItem
        '
        Me.BELSAROStandardToolStripMenuItem.Name = "BELSAROStandardToolStripMenuItem"
        Me.BELSAROStandardToolStripMenuItem.Size = New System.Drawing.Size(262, 22)
        Me.BELSAROStandardToolStripMenuItem.Text = "BELSARO Standard 105 x 25"
        '
        'BELSAROStandardMitPreisToolStripMenuItem
        '
        Me.BELSAROStandardMitPreisToolStripMenuItem.Name = "BELSAROStandardMitPreisToolStripMenuItem"
        Me.BELSAROStandardMitPreisToolStripMenuItem.Size = New System.Drawing.Size(262, 22)
        Me.BELSAROStandardMitPreisToolStripMenuItem.Text = "BELSARO Standard 105 x 25 mit Preis"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(259, 6)
        '
        'BELSAROEtikett105X35ToolStripMenuItem
        '
        Me.BELSAROEtikett105X35ToolStripMenuItem.Name = "BELSAROEtikett105X35ToolStripMenuItem"
        Me.BELSAROEtikett105X35ToolStripMenuItem.Size = New System.Drawing.Size(262, 22)
        Me.BELSAROEtikett105X35ToolStripMenuItem.Text = "BELSARO Etikett 105 x 35"
        '
        'InternetseiteErstellenToolStripMenuItem
        '
        Me.InternetseiteErstellenToolStripMenuItem.Name = "InternetseiteErstellenToolStripMenuItem"
        Me.InternetseiteErstellenToolStripMenuItem.Size = New System.Drawing.Size(248, 22)
        Me.InternetseiteErstellenToolStripMenuItem.Text = "Internetseite erstellen (Demo)"
        Me.InternetseiteErstellenToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(403, 6)
        '
        'AuftragLöschenToolStripMenuItem
        '
        Me.AuftragLöschenToolStripMenuItem.Image = CType(resources.GetObject("AuftragLöschenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AuftragLöschenToolStripMenuItem.Name = "AuftragLöschenToolStripMenuItem"
        Me.AuftragLöschenToolStripMenuItem.Size = New System.Drawing.Size(406, 22)
        Me.AuftragLöschenToolStripMenuItem.Text = "Sammelkorb löschen"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(251, 47)
        Me.ToolStripButton1.Text = "Sammelkorb als Auftrag übermitteln"
        '
        'ToolStripButtonLorvinixEasyScan
        '
        Me.ToolStripButtonLorvinixEasyScan.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButtonLorvinixEasyScan.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonLorvinixEasyScan.Image = CType(resources.GetObject("ToolStripButtonLorvinixEasyScan.Image"), System.Drawing.Image)
        Me.ToolStripButtonLorvinixEasyScan.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonLorvinixEasyScan.Name = "ToolStripButtonLorvinixEasyScan"
        Me.ToolStripButtonLorvinixEasyScan.Size = New System.Drawing.Size(36, 47)
        Me.ToolStripButtonLorvinixEasyScan.Text = "bestellhilfe.example"
        Me.ToolStripButtonLorvinixEasyScan.Visible = False
        '
        'ToolStripProgressBarPreisLiferzeit
        '
        Me.ToolStripProgressBarPreisLiferzeit.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripProgressBarPreisLiferzeit.AutoSize = False
        Me.ToolStripProgressBarPreisLiferzeit.Name = "ToolStripProgressBarPreisLiferzeit"
        Me.ToolStripProgressBarPreisLiferzeit.Size = New System.Drawing.Size(200, 25)
        Me.ToolStripProgressBarPreisLiferzeit.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        '
        'ToolStripLabelPreisupdate
        '
        Me.ToolStripLabelPreisupdate.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabelPreisupdate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabelPreisupdate.Name = "ToolStripLabelPreisupdate"
        Me.ToolStripLabelPreisupdate.Size = New System.Drawing.Size(192, 47)
        Me.ToolStripLabelPreisupdate.Text = "Preis- und Liefermengenabfrage"
        '
        'TimerBHT300
        '
        Me.TimerBHT300.Interval = 2800
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 50)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox3)
        Me.SplitContainer1.Panel1MinSize = 510
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.GroupBox1)
        Me.SplitContainer1.Panel2MinSize = 0
        Me.SplitContainer1.Size = New System.Drawing.Size(1049, 525)
        Me.SplitContainer1.SplitterDistance = 761
        Me.SplitContainer1.SplitterWidth = 10
        Me.SplitContainer1.TabIndex = 8
        '
        'PrintDocumentListe
        '
        Me.PrintDocumentListe.DocumentName = "Artikelliste"
        '
        'PrintDialogListe
        '
        Me.PrintDialogListe.Document = Me.PrintDocumentListe
        Me.PrintDialogListe.UseEXDialog = True
        '
        'PrintDocumentBarcodeliste
        '
        Me.PrintDocumentBarcodeliste.DocumentName = "Barcodeliste"
        '
        'PrintDialogBarcodeliste
        '
        Me.PrintDialogBarcodeliste.Document = Me.PrintDocumentBarcodeliste
        Me.PrintDialogBarcodeliste.UseEXDialog = True
        '
        'PrintDialogStandardEtikett
        '
        Me.PrintDialogStandardEtikett.Document = Me.PrintDocumentStandardEtikett
        Me.PrintDialogStandardEtikett.UseEXDialog = True
        '
        'PrintDocumentStandardEtikett
        '
        Me.PrintDocumentStandardEtikett.DocumentName = "Etiketten"
        '
        'PrintDocumentKatalogStandard
        '
        Me.PrintDocumentKatalogStandard.DocumentName = "Katalog"
        '
        'PrintDialogKatalogStandard
        '
        Me.PrintDialogKatalogStandard.Document = Me.PrintDocumentKatalogStandard
        Me.PrintDialogKatalogStandard.UseEXDialog = True
        '
        'PrintDocumentEtikettMitPreis
        '
        Me.PrintDocumentEtikettMitPreis.DocumentName = "Etiketten"
        '
        'PrintDocumentEtiketten105x35
        '
        Me.PrintDocumentEtiketten105x35.DocumentName = "Etiketten"
        '
        'BindingSourceFilter
        '
        Me.BindingSourceFilter.DataMember = "Artikel"
        Me.BindingSourceFilter.DataSource = Me.DsLorvinixDB1
        '
        'Startform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1049, 625)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.ToolStrip2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Startform"
        Me.Text = "lorvinix easyScan"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DataGridViewArtikel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArtikelBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsLorvinixDB1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingSource1.Sort = "Position"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.DataGridViewBestellpositionen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.BindingSourceFilter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
