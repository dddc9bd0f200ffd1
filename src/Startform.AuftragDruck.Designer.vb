Partial Class Startform
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripMenuItemAuftragÜbermitteln As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemPreisUndLieferzeitPruefen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AuftragAlsBestellvorschlagSpeichernToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AuftragLöschenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AuftragZurVBHÜbermittelnUndDruckenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BestellvorschlagLadenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ÜbermittelteAufträgeAnzeigemToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripDropDownButton4 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ProgrammupdateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelWeitereBestellmöglichkeiten As System.Windows.Forms.Label
    Friend WithEvents TextBoxLiefLand As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents PrintDialogStandardEtikett As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocumentStandardEtikett As System.Drawing.Printing.PrintDocument
    Friend WithEvents ArtikelgruppenBausätzeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ArtikelBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents BindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents TextBoxSuche As System.Windows.Forms.TextBox
    Friend WithEvents BindingSourceFilter As System.Windows.Forms.BindingSource
    Friend WithEvents PrintDocumentKatalogStandard As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialogKatalogStandard As System.Windows.Forms.PrintDialog
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents SammelkorbDruckenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BarcodelisteDruckenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KatalogseiteDruckenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EtikettenDruckenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AufschlagsrechnerFürPreisfeldToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InternetseiteErstellenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintDocumentEtikettMitPreis As System.Drawing.Printing.PrintDocument
    Friend WithEvents BELSAROStandardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BELSAROStandardMitPreisToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BELSAROEtikett105X35ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintDocumentEtiketten105x35 As System.Drawing.Printing.PrintDocument
    Friend WithEvents ImportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StammdatenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CSVFormat10ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
