Partial Class Startform
    Inherits System.Windows.Forms.Form

    Friend WithEvents CSVFormatBELSAROToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AuftragsverfolgungToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripDropDownButton3 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents InnenfensterbankSprelaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemIFBSprela As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InnenfensterbankGreenteQToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DatenAktualisierenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemAlufensterbank As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BackgroundWorkerFertigungsartikeldaten As System.ComponentModel.BackgroundWorker
    Friend WithEvents ArtikelbildDataGridViewImageColumn As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents BezeichnungKurz As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BELSAROArtikelnummerDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VerpackungseinheitDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MengeneinheitDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EANDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProduzentenArtikelnummerDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EigeneArtikelnummerDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BezeichnungLangDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BeschreibungDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lagerort As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Min As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Max As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Richtmenge As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Artikelkennzeichen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LieferantenArtikelnummer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Kategorie As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Produktgruppe As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Position As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BackgroundWorkerLieferadressen As System.ComponentModel.BackgroundWorker
    Friend WithEvents ExcelExportExcelMussInstalliertSeinToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintDocumentBestellung As System.Drawing.Printing.PrintDocument
    Friend WithEvents BestellmengeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LieferbareMenge As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BezeichnungkurzDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Preis As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Preisdimension As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PreisSumme As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BELSAROArtikelnummerDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProduzentenArtikelnummer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BELSAROInformation As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxRichtmenge As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MngEn As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
