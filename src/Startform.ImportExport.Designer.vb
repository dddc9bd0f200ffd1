Partial Class Startform
    Inherits System.Windows.Forms.Form

    Friend WithEvents DateTimePickerWunschLiefertermin As System.Windows.Forms.DateTimePicker
    Friend WithEvents AlsBestellvorschlagSpeichernToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OnlineAlsBELSARO24BestellvorschlagSpeichernToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BackgroundWorkerBELSARO24WarenkorbArtikelabfragen As System.ComponentModel.BackgroundWorker
    Friend WithEvents KlaesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KlaeszubehoerlistenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButtonLorvinixEasyScan As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtoneasyScanHomepage As System.Windows.Forms.ToolStripButton
    Friend WithEvents ArtikelimportInKundenartikeldatenbankToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FindenStattSuchenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemVoreingestellteImporte As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripComboBoxVoreingestellteImporte As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LabelKommissionFesterWert As System.Windows.Forms.Label
    Friend WithEvents FlowLayoutPanelAktion As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents BackgroundWorkerArtikelAktion As System.ComponentModel.BackgroundWorker
    Friend WithEvents SammelkorbExportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VamosFormat10ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CANTORToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BDSCSVFormat10ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OnlineAlsBELSARO24ScanbestellvorschlagSpeichernToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents ListBoxKataloge As System.Windows.Forms.ListBox
    Friend WithEvents ToolStripButtonAuftraegeVerwalten As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonArtikelHinzufuegen As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonEinstellungen As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonZugang As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonWebseite As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonPreis As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonBestellungSenden As System.Windows.Forms.ToolStripButton
    Friend WithEvents LabelFiltertextLoeschen As System.Windows.Forms.Label
    Friend WithEvents ListeDruckenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SammelkorbAlsInventurÜbermittelnToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RadioButtonPaketdienstKeineFreieAdresse As System.Windows.Forms.RadioButton
    Friend WithEvents TextBoxHausnummer As System.Windows.Forms.TextBox
    Friend WithEvents ButtonArtikeldatenbankRefresh As System.Windows.Forms.Button
End Class
