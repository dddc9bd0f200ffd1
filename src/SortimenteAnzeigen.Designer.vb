<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SortimenteAnzeigen
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SortimenteAnzeigen))
        Me.ListBoxSortimentWaehlen = New System.Windows.Forms.ListBox
        Me.ListViewArtikelanzeige = New System.Windows.Forms.ListView
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonBarcodelisteDrucken = New System.Windows.Forms.ToolStripButton
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.ButtonArtikelDatenbankLaden = New System.Windows.Forms.ToolStripButton
        Me.ButtonArtikelInSammelkorb = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.LabelEMailAdr = New System.Windows.Forms.ToolStripLabel
        Me.TextBoxAnsprechpartner = New System.Windows.Forms.ToolStripTextBox
        Me.TextBoxAMailAdresse = New System.Windows.Forms.ToolStripTextBox
        Me.ButtonEMailSenden = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStrip1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListBoxSortimentWaehlen
        '
        Me.ListBoxSortimentWaehlen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ListBoxSortimentWaehlen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBoxSortimentWaehlen.FormattingEnabled = True
        Me.ListBoxSortimentWaehlen.HorizontalScrollbar = True
        Me.ListBoxSortimentWaehlen.ItemHeight = 16
        Me.ListBoxSortimentWaehlen.Location = New System.Drawing.Point(2, 53)
        Me.ListBoxSortimentWaehlen.Name = "ListBoxSortimentWaehlen"
        Me.ListBoxSortimentWaehlen.Size = New System.Drawing.Size(249, 372)
        Me.ListBoxSortimentWaehlen.Sorted = True
        Me.ListBoxSortimentWaehlen.TabIndex = 0
        '
        'ListViewArtikelanzeige
        '
        Me.ListViewArtikelanzeige.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListViewArtikelanzeige.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListViewArtikelanzeige.Location = New System.Drawing.Point(255, 53)
        Me.ListViewArtikelanzeige.MultiSelect = False
        Me.ListViewArtikelanzeige.Name = "ListViewArtikelanzeige"
        Me.ListViewArtikelanzeige.Size = New System.Drawing.Size(696, 372)
        Me.ListViewArtikelanzeige.TabIndex = 3
        Me.ListViewArtikelanzeige.UseCompatibleStateImageBehavior = False
        Me.ListViewArtikelanzeige.View = System.Windows.Forms.View.List
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButtonBarcodelisteDrucken})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(953, 50)
        Me.ToolStrip1.TabIndex = 4
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(170, 47)
        Me.ToolStripButton1.Text = "Sortimente aktualisieren"
        '
        'ToolStripButtonBarcodelisteDrucken
        '
        Me.ToolStripButtonBarcodelisteDrucken.Image = CType(resources.GetObject("ToolStripButtonBarcodelisteDrucken.Image"), System.Drawing.Image)
        Me.ToolStripButtonBarcodelisteDrucken.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonBarcodelisteDrucken.Name = "ToolStripButtonBarcodelisteDrucken"
        Me.ToolStripButtonBarcodelisteDrucken.Size = New System.Drawing.Size(301, 47)
        Me.ToolStripButtonBarcodelisteDrucken.Text = "Ausgewähltes Sortiment als Barcodeliste drucken"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.AutoSize = False
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ButtonArtikelDatenbankLaden, Me.ButtonArtikelInSammelkorb, Me.ToolStripSeparator1, Me.LabelEMailAdr, Me.TextBoxAnsprechpartner, Me.TextBoxAMailAdresse, Me.ButtonEMailSenden, Me.ToolStripSeparator2})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 433)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(953, 50)
        Me.ToolStrip2.TabIndex = 5
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'ButtonArtikelDatenbankLaden
        '
        Me.ButtonArtikelDatenbankLaden.Image = CType(resources.GetObject("ButtonArtikelDatenbankLaden.Image"), System.Drawing.Image)
        Me.ButtonArtikelDatenbankLaden.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ButtonArtikelDatenbankLaden.Name = "ButtonArtikelDatenbankLaden"
        Me.ButtonArtikelDatenbankLaden.Size = New System.Drawing.Size(331, 47)
        Me.ButtonArtikelDatenbankLaden.Text = "Alle Artikel aus Sortiment in Artikeldatenbank kopieren"
        '
        'ButtonArtikelInSammelkorb
        '
        Me.ButtonArtikelInSammelkorb.Image = CType(resources.GetObject("ButtonArtikelInSammelkorb.Image"), System.Drawing.Image)
        Me.ButtonArtikelInSammelkorb.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ButtonArtikelInSammelkorb.Name = "ButtonArtikelInSammelkorb"
        Me.ButtonArtikelInSammelkorb.Size = New System.Drawing.Size(308, 47)
        Me.ButtonArtikelInSammelkorb.Text = "Alle Artikel aus Sortiment in Sammelkorb kopieren"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 50)
        Me.ToolStripSeparator1.Visible = False
        '
        'LabelEMailAdr
        '
        Me.LabelEMailAdr.Name = "LabelEMailAdr"
        Me.LabelEMailAdr.Size = New System.Drawing.Size(143, 47)
        Me.LabelEMailAdr.Text = "Ansprechpartner / E-Mail:"
        Me.LabelEMailAdr.Visible = False
        '
        'TextBoxAnsprechpartner
        '
        Me.TextBoxAnsprechpartner.Name = "TextBoxAnsprechpartner"
        Me.TextBoxAnsprechpartner.Size = New System.Drawing.Size(150, 50)
        Me.TextBoxAnsprechpartner.Visible = False
        '
        'TextBoxAMailAdresse
        '
        Me.TextBoxAMailAdresse.Name = "TextBoxAMailAdresse"
        Me.TextBoxAMailAdresse.Size = New System.Drawing.Size(150, 50)
        Me.TextBoxAMailAdresse.Visible = False
        '
        'ButtonEMailSenden
        '
        Me.ButtonEMailSenden.Image = CType(resources.GetObject("ButtonEMailSenden.Image"), System.Drawing.Image)
        Me.ButtonEMailSenden.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ButtonEMailSenden.Name = "ButtonEMailSenden"
        Me.ButtonEMailSenden.Size = New System.Drawing.Size(82, 47)
        Me.ButtonEMailSenden.Text = "Senden"
        Me.ButtonEMailSenden.Visible = False
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 50)
        Me.ToolStripSeparator2.Visible = False
        '
        'SortimenteAnzeigen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(953, 483)
        Me.Controls.Add(Me.ToolStrip2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.ListViewArtikelanzeige)
        Me.Controls.Add(Me.ListBoxSortimentWaehlen)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "SortimenteAnzeigen"
        Me.Text = "Übersicht Sortimente"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListBoxSortimentWaehlen As System.Windows.Forms.ListBox
    Friend WithEvents ListViewArtikelanzeige As System.Windows.Forms.ListView
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents ButtonArtikelDatenbankLaden As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonBarcodelisteDrucken As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LabelEMailAdr As System.Windows.Forms.ToolStripLabel
    Friend WithEvents TextBoxAMailAdresse As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ButtonEMailSenden As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TextBoxAnsprechpartner As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ButtonArtikelInSammelkorb As System.Windows.Forms.ToolStripButton
End Class
