<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ArtikelScan
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ArtikelScan))
        Me.TextBoxArtikelnummer = New System.Windows.Forms.TextBox()
        Me.ListBoxArtikelauswahl = New System.Windows.Forms.ListBox()
        Me.TextBoxMenge = New System.Windows.Forms.TextBox()
        Me.ButtonArtikelHinzufuegen = New System.Windows.Forms.Button()
        Me.BindingSourceArtikel = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsLorvinixDB1 = New BelriLin.dsLorvinixDB()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LabelVerpackungseinheit = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LabelProduzentenArtikelnummer = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.LabelBELSAROArtikelnummer = New System.Windows.Forms.Label()
        Me.PictureBoxArtikelbild = New System.Windows.Forms.PictureBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ButtonClose = New System.Windows.Forms.ToolStripButton()
        Me.ButtonSearch = New System.Windows.Forms.Button()
        Me.LabelArtikelkennzeichen = New System.Windows.Forms.Label()
        Me.LabelPositionstext = New System.Windows.Forms.Label()
        Me.TextBoxPositionstext = New System.Windows.Forms.TextBox()
        Me.CheckBoxPositionstext = New System.Windows.Forms.CheckBox()
        CType(Me.BindingSourceArtikel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsLorvinixDB1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxArtikelbild, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TextBoxArtikelnummer
        '
        Me.TextBoxArtikelnummer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxArtikelnummer.Location = New System.Drawing.Point(12, 75)
        Me.TextBoxArtikelnummer.Name = "TextBoxArtikelnummer"
        Me.TextBoxArtikelnummer.Size = New System.Drawing.Size(304, 22)
        Me.TextBoxArtikelnummer.TabIndex = 0
        '
        'ListBoxArtikelauswahl
        '
        Me.ListBoxArtikelauswahl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBoxArtikelauswahl.FormattingEnabled = True
        Me.ListBoxArtikelauswahl.ItemHeight = 16
        Me.ListBoxArtikelauswahl.Location = New System.Drawing.Point(12, 116)
        Me.ListBoxArtikelauswahl.Name = "ListBoxArtikelauswahl"
        Me.ListBoxArtikelauswahl.Size = New System.Drawing.Size(385, 84)
        Me.ListBoxArtikelauswahl.TabIndex = 1
        '
        'TextBoxMenge
        '
        Me.TextBoxMenge.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxMenge.Location = New System.Drawing.Point(162, 304)
        Me.TextBoxMenge.Name = "TextBoxMenge"
        Me.TextBoxMenge.Size = New System.Drawing.Size(126, 22)
        Me.TextBoxMenge.TabIndex = 2
        '
        'ButtonArtikelHinzufuegen
        '
        Me.ButtonArtikelHinzufuegen.Location = New System.Drawing.Point(294, 302)
        Me.ButtonArtikelHinzufuegen.Name = "ButtonArtikelHinzufuegen"
        Me.ButtonArtikelHinzufuegen.Size = New System.Drawing.Size(103, 26)
        Me.ButtonArtikelHinzufuegen.TabIndex = 3
        Me.ButtonArtikelHinzufuegen.Text = "Hinzufügen"
        Me.ButtonArtikelHinzufuegen.UseVisualStyleBackColor = True
        '
        'BindingSourceArtikel
        '
        Me.BindingSourceArtikel.DataMember = "Artikel"
        Me.BindingSourceArtikel.DataSource = Me.DsLorvinixDB1
        '
        'DsLorvinixDB1
        '
        Me.DsLorvinixDB1.DataSetName = "dsLorvinixDB"
        Me.DsLorvinixDB1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 261)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Verpackungseinheit:"
        '
        'LabelVerpackungseinheit
        '
        Me.LabelVerpackungseinheit.AutoSize = True
        Me.LabelVerpackungseinheit.Location = New System.Drawing.Point(159, 261)
        Me.LabelVerpackungseinheit.Name = "LabelVerpackungseinheit"
        Me.LabelVerpackungseinheit.Size = New System.Drawing.Size(39, 13)
        Me.LabelVerpackungseinheit.TabIndex = 5
        Me.LabelVerpackungseinheit.Text = "Label2"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 239)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(139, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Produzenten Artikelnummer:"
        '
        'LabelProduzentenArtikelnummer
        '
        Me.LabelProduzentenArtikelnummer.AutoSize = True
        Me.LabelProduzentenArtikelnummer.Location = New System.Drawing.Point(159, 239)
        Me.LabelProduzentenArtikelnummer.Name = "LabelProduzentenArtikelnummer"
        Me.LabelProduzentenArtikelnummer.Size = New System.Drawing.Size(39, 13)
        Me.LabelProduzentenArtikelnummer.TabIndex = 7
        Me.LabelProduzentenArtikelnummer.Text = "Label4"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 59)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(76, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Artikelnummer:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 100)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(99, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Artikel Auswahlbox:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 307)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(73, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Bestellmenge:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 217)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(101, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "BELSARO Artikelnummer:"
        '
        'LabelBELSAROArtikelnummer
        '
        Me.LabelBELSAROArtikelnummer.AutoSize = True
        Me.LabelBELSAROArtikelnummer.Location = New System.Drawing.Point(159, 217)
        Me.LabelBELSAROArtikelnummer.Name = "LabelBELSAROArtikelnummer"
        Me.LabelBELSAROArtikelnummer.Size = New System.Drawing.Size(39, 13)
        Me.LabelBELSAROArtikelnummer.TabIndex = 12
        Me.LabelBELSAROArtikelnummer.Text = "Label7"
        '
        'PictureBoxArtikelbild
        '
        Me.PictureBoxArtikelbild.DataBindings.Add(New System.Windows.Forms.Binding("Image", Me.BindingSourceArtikel, "Artikelbild", True))
        Me.PictureBoxArtikelbild.Location = New System.Drawing.Point(319, 212)
        Me.PictureBoxArtikelbild.Name = "PictureBoxArtikelbild"
        Me.PictureBoxArtikelbild.Size = New System.Drawing.Size(75, 75)
        Me.PictureBoxArtikelbild.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxArtikelbild.TabIndex = 13
        Me.PictureBoxArtikelbild.TabStop = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripProgressBar1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 406)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(409, 50)
        Me.ToolStrip1.TabIndex = 14
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripProgressBar1.AutoSize = False
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(406, 25)
        Me.ToolStripProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        '
        'ToolStrip2
        '
        Me.ToolStrip2.AutoSize = False
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ButtonClose})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(409, 50)
        Me.ToolStrip2.TabIndex = 15
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'ButtonClose
        '
        Me.ButtonClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ButtonClose.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ButtonClose.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonClose.Image = CType(resources.GetObject("ButtonClose.Image"), System.Drawing.Image)
        Me.ButtonClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(36, 47)
        '
        'ButtonSearch
        '
        Me.ButtonSearch.Location = New System.Drawing.Point(322, 75)
        Me.ButtonSearch.Name = "ButtonSearch"
        Me.ButtonSearch.Size = New System.Drawing.Size(75, 22)
        Me.ButtonSearch.TabIndex = 16
        Me.ButtonSearch.Text = "Suchen"
        Me.ButtonSearch.UseVisualStyleBackColor = True
        '
        'LabelArtikelkennzeichen
        '
        Me.LabelArtikelkennzeichen.AutoSize = True
        Me.LabelArtikelkennzeichen.Location = New System.Drawing.Point(358, 50)
        Me.LabelArtikelkennzeichen.Name = "LabelArtikelkennzeichen"
        Me.LabelArtikelkennzeichen.Size = New System.Drawing.Size(39, 13)
        Me.LabelArtikelkennzeichen.TabIndex = 17
        Me.LabelArtikelkennzeichen.Text = "Label7"
        Me.LabelArtikelkennzeichen.Visible = False
        '
        'LabelPositionstext
        '
        Me.LabelPositionstext.AutoSize = True
        Me.LabelPositionstext.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPositionstext.Location = New System.Drawing.Point(12, 356)
        Me.LabelPositionstext.Name = "LabelPositionstext"
        Me.LabelPositionstext.Size = New System.Drawing.Size(69, 13)
        Me.LabelPositionstext.TabIndex = 20
        Me.LabelPositionstext.Text = "Positionstext:"
        '
        'TextBoxPositionstext
        '
        Me.TextBoxPositionstext.Location = New System.Drawing.Point(162, 355)
        Me.TextBoxPositionstext.Multiline = True
        Me.TextBoxPositionstext.Name = "TextBoxPositionstext"
        Me.TextBoxPositionstext.Size = New System.Drawing.Size(235, 37)
        Me.TextBoxPositionstext.TabIndex = 19
        '
        'CheckBoxPositionstext
        '
        Me.CheckBoxPositionstext.AutoSize = True
        Me.CheckBoxPositionstext.Location = New System.Drawing.Point(162, 332)
        Me.CheckBoxPositionstext.Name = "CheckBoxPositionstext"
        Me.CheckBoxPositionstext.Size = New System.Drawing.Size(122, 17)
        Me.CheckBoxPositionstext.TabIndex = 18
        Me.CheckBoxPositionstext.Text = "Positionstext an/aus"
        Me.CheckBoxPositionstext.UseVisualStyleBackColor = True
        '
        'ArtikelScan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(409, 456)
        Me.Controls.Add(Me.LabelPositionstext)
        Me.Controls.Add(Me.TextBoxPositionstext)
        Me.Controls.Add(Me.CheckBoxPositionstext)
        Me.Controls.Add(Me.LabelArtikelkennzeichen)
        Me.Controls.Add(Me.ButtonSearch)
        Me.Controls.Add(Me.ToolStrip2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.PictureBoxArtikelbild)
        Me.Controls.Add(Me.LabelBELSAROArtikelnummer)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LabelProduzentenArtikelnummer)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.LabelVerpackungseinheit)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ButtonArtikelHinzufuegen)
        Me.Controls.Add(Me.TextBoxMenge)
        Me.Controls.Add(Me.ListBoxArtikelauswahl)
        Me.Controls.Add(Me.TextBoxArtikelnummer)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ArtikelScan"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Artikel hinzufügen"
        CType(Me.BindingSourceArtikel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsLorvinixDB1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxArtikelbild, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBoxArtikelnummer As System.Windows.Forms.TextBox
    Friend WithEvents ListBoxArtikelauswahl As System.Windows.Forms.ListBox
    Friend WithEvents TextBoxMenge As System.Windows.Forms.TextBox
    Friend WithEvents ButtonArtikelHinzufuegen As System.Windows.Forms.Button
    Friend WithEvents BindingSourceArtikel As System.Windows.Forms.BindingSource
    Friend WithEvents DsLorvinixDB1 As BelriLin.dsLorvinixDB
    Friend WithEvents ArtikelTableAdapter As BelriLin.dsLorvinixDBTableAdapters.ArtikelTableAdapter
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LabelVerpackungseinheit As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LabelProduzentenArtikelnummer As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LabelBELSAROArtikelnummer As System.Windows.Forms.Label
    Friend WithEvents PictureBoxArtikelbild As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents ButtonClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ButtonSearch As System.Windows.Forms.Button
    Friend WithEvents LabelArtikelkennzeichen As System.Windows.Forms.Label
    Friend WithEvents LabelPositionstext As System.Windows.Forms.Label
    Friend WithEvents TextBoxPositionstext As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxPositionstext As System.Windows.Forms.CheckBox
End Class
