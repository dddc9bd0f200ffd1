<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ArtikelImportConfig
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ArtikelImportConfig))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ComboBoxGespeicherteImporte = New System.Windows.Forms.ComboBox()
        Me.RadioButtonSammelkorb = New System.Windows.Forms.RadioButton()
        Me.RadioButtonArtikeldatenbank = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ComboBoxZeichencode = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.ButtonDateiLaden = New System.Windows.Forms.Button()
        Me.TextBoxDateiInhalt = New System.Windows.Forms.TextBox()
        Me.OpenFileDialogDatei = New System.Windows.Forms.OpenFileDialog()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ListViewZuordnungen = New System.Windows.Forms.ListView()
        Me.ContextMenuStripZusammenfuehrung = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.LöschenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListViewDateispalten = New System.Windows.Forms.ListView()
        Me.ListViewDatenfelder = New System.Windows.Forms.ListView()
        Me.SaveFileDialogImportEinstellung = New System.Windows.Forms.SaveFileDialog()
        Me.PictureBoxImportEinstellunLoeschen = New System.Windows.Forms.PictureBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.ContextMenuStripZusammenfuehrung.SuspendLayout()
        CType(Me.PictureBoxImportEinstellunLoeschen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.PictureBoxImportEinstellunLoeschen)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.ComboBoxGespeicherteImporte)
        Me.GroupBox1.Controls.Add(Me.RadioButtonSammelkorb)
        Me.GroupBox1.Controls.Add(Me.RadioButtonArtikeldatenbank)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.ComboBoxZeichencode)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Controls.Add(Me.ButtonDateiLaden)
        Me.GroupBox1.Controls.Add(Me.TextBoxDateiInhalt)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(823, 219)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 19)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(136, 13)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Gespeicherte Einstellungen"
        '
        'ComboBoxGespeicherteImporte
        '
        Me.ComboBoxGespeicherteImporte.FormattingEnabled = True
        Me.ComboBoxGespeicherteImporte.Location = New System.Drawing.Point(6, 35)
        Me.ComboBoxGespeicherteImporte.Name = "ComboBoxGespeicherteImporte"
        Me.ComboBoxGespeicherteImporte.Size = New System.Drawing.Size(169, 21)
        Me.ComboBoxGespeicherteImporte.TabIndex = 8
        '
        'RadioButtonSammelkorb
        '
        Me.RadioButtonSammelkorb.AutoSize = True
        Me.RadioButtonSammelkorb.Location = New System.Drawing.Point(6, 194)
        Me.RadioButtonSammelkorb.Name = "RadioButtonSammelkorb"
        Me.RadioButtonSammelkorb.Size = New System.Drawing.Size(83, 17)
        Me.RadioButtonSammelkorb.TabIndex = 7
        Me.RadioButtonSammelkorb.TabStop = True
        Me.RadioButtonSammelkorb.Text = "Sammelkorb"
        Me.RadioButtonSammelkorb.UseVisualStyleBackColor = True
        '
        'RadioButtonArtikeldatenbank
        '
        Me.RadioButtonArtikeldatenbank.AutoSize = True
        Me.RadioButtonArtikeldatenbank.Location = New System.Drawing.Point(6, 171)
        Me.RadioButtonArtikeldatenbank.Name = "RadioButtonArtikeldatenbank"
        Me.RadioButtonArtikeldatenbank.Size = New System.Drawing.Size(105, 17)
        Me.RadioButtonArtikeldatenbank.TabIndex = 6
        Me.RadioButtonArtikeldatenbank.TabStop = True
        Me.RadioButtonArtikeldatenbank.Text = "Artikeldatenbank"
        Me.RadioButtonArtikeldatenbank.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(6, 59)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(124, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Datei Zeichencodierung:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBoxZeichencode
        '
        Me.ComboBoxZeichencode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxZeichencode.FormattingEnabled = True
        Me.ComboBoxZeichencode.Items.AddRange(New Object() {";", ",", "TAB", "|"})
        Me.ComboBoxZeichencode.Location = New System.Drawing.Point(6, 75)
        Me.ComboBoxZeichencode.Name = "ComboBoxZeichencode"
        Me.ComboBoxZeichencode.Size = New System.Drawing.Size(200, 21)
        Me.ComboBoxZeichencode.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(6, 128)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Trennzeichen:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox1
        '
        Me.ComboBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {";", ",", "TAB", "|", "/", "\", "-", "#"})
        Me.ComboBox1.Location = New System.Drawing.Point(6, 144)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(75, 21)
        Me.ComboBox1.TabIndex = 2
        Me.ComboBox1.Text = ";"
        '
        'ButtonDateiLaden
        '
        Me.ButtonDateiLaden.Location = New System.Drawing.Point(6, 102)
        Me.ButtonDateiLaden.Name = "ButtonDateiLaden"
        Me.ButtonDateiLaden.Size = New System.Drawing.Size(200, 23)
        Me.ButtonDateiLaden.TabIndex = 1
        Me.ButtonDateiLaden.Text = "... Datei wählen"
        Me.ButtonDateiLaden.UseVisualStyleBackColor = True
        '
        'TextBoxDateiInhalt
        '
        Me.TextBoxDateiInhalt.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxDateiInhalt.Location = New System.Drawing.Point(212, 19)
        Me.TextBoxDateiInhalt.Multiline = True
        Me.TextBoxDateiInhalt.Name = "TextBoxDateiInhalt"
        Me.TextBoxDateiInhalt.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBoxDateiInhalt.Size = New System.Drawing.Size(605, 194)
        Me.TextBoxDateiInhalt.TabIndex = 0
        '
        'OpenFileDialogDatei
        '
        Me.OpenFileDialogDatei.FileName = "OpenFileDialog1"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.Button3)
        Me.GroupBox2.Controls.Add(Me.Button2)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Button1)
        Me.GroupBox2.Controls.Add(Me.ListViewZuordnungen)
        Me.GroupBox2.Controls.Add(Me.ListViewDateispalten)
        Me.GroupBox2.Controls.Add(Me.ListViewDatenfelder)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 237)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(823, 303)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'Button3
        '
        Me.Button3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.Location = New System.Drawing.Point(580, 274)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(237, 23)
        Me.Button3.TabIndex = 9
        Me.Button3.Text = "Datenimport starten"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button2.Location = New System.Drawing.Point(418, 274)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(156, 23)
        Me.Button2.TabIndex = 8
        Me.Button2.Text = "Datenimport speichern"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(415, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(107, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Zusammenführungen"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(209, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Dateifelder"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Datenbankfelder"
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(6, 274)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(406, 23)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "Zusammenführen"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ListViewZuordnungen
        '
        Me.ListViewZuordnungen.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListViewZuordnungen.ContextMenuStrip = Me.ContextMenuStripZusammenfuehrung
        Me.ListViewZuordnungen.Location = New System.Drawing.Point(418, 35)
        Me.ListViewZuordnungen.Name = "ListViewZuordnungen"
        Me.ListViewZuordnungen.Size = New System.Drawing.Size(399, 233)
        Me.ListViewZuordnungen.TabIndex = 3
        Me.ListViewZuordnungen.UseCompatibleStateImageBehavior = False
        '
        'ContextMenuStripZusammenfuehrung
        '
        Me.ContextMenuStripZusammenfuehrung.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LöschenToolStripMenuItem})
        Me.ContextMenuStripZusammenfuehrung.Name = "ContextMenuStripZusammenfuehrung"
        Me.ContextMenuStripZusammenfuehrung.Size = New System.Drawing.Size(232, 26)
        '
        'LöschenToolStripMenuItem
        '
        Me.LöschenToolStripMenuItem.Name = "LöschenToolStripMenuItem"
        Me.LöschenToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.LöschenToolStripMenuItem.Text = "Zusammenführung entfernen"
        '
        'ListViewDateispalten
        '
        Me.ListViewDateispalten.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ListViewDateispalten.Location = New System.Drawing.Point(212, 35)
        Me.ListViewDateispalten.Name = "ListViewDateispalten"
        Me.ListViewDateispalten.Size = New System.Drawing.Size(200, 233)
        Me.ListViewDateispalten.TabIndex = 2
        Me.ListViewDateispalten.UseCompatibleStateImageBehavior = False
        '
        'ListViewDatenfelder
        '
        Me.ListViewDatenfelder.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ListViewDatenfelder.CheckBoxes = True
        Me.ListViewDatenfelder.Location = New System.Drawing.Point(6, 35)
        Me.ListViewDatenfelder.Name = "ListViewDatenfelder"
        Me.ListViewDatenfelder.Size = New System.Drawing.Size(200, 233)
        Me.ListViewDatenfelder.TabIndex = 1
        Me.ListViewDatenfelder.UseCompatibleStateImageBehavior = False
        '
        'PictureBoxImportEinstellunLoeschen
        '
        Me.PictureBoxImportEinstellunLoeschen.Image = CType(resources.GetObject("PictureBoxImportEinstellunLoeschen.Image"), System.Drawing.Image)
        Me.PictureBoxImportEinstellunLoeschen.Location = New System.Drawing.Point(178, 35)
        Me.PictureBoxImportEinstellunLoeschen.Name = "PictureBoxImportEinstellunLoeschen"
        Me.PictureBoxImportEinstellunLoeschen.Size = New System.Drawing.Size(28, 21)
        Me.PictureBoxImportEinstellunLoeschen.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxImportEinstellunLoeschen.TabIndex = 10
        Me.PictureBoxImportEinstellunLoeschen.TabStop = False
        '
        'ArtikelImportConfig
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(847, 552)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "ArtikelImportConfig"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Artikel importieren"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ContextMenuStripZusammenfuehrung.ResumeLayout(False)
        CType(Me.PictureBoxImportEinstellunLoeschen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxDateiInhalt As System.Windows.Forms.TextBox
    Friend WithEvents ButtonDateiLaden As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialogDatei As System.Windows.Forms.OpenFileDialog
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ListViewDateispalten As System.Windows.Forms.ListView
    Friend WithEvents ListViewDatenfelder As System.Windows.Forms.ListView
    Friend WithEvents ListViewZuordnungen As System.Windows.Forms.ListView
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxZeichencode As System.Windows.Forms.ComboBox
    Friend WithEvents RadioButtonSammelkorb As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonArtikeldatenbank As System.Windows.Forms.RadioButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxGespeicherteImporte As System.Windows.Forms.ComboBox
    Friend WithEvents ContextMenuStripZusammenfuehrung As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents LöschenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveFileDialogImportEinstellung As System.Windows.Forms.SaveFileDialog
    Friend WithEvents PictureBoxImportEinstellunLoeschen As System.Windows.Forms.PictureBox
End Class
