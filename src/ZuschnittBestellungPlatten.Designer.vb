<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ZuschnittBestellungPlatten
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBoxAnzahl = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LabelLiefArtNr = New System.Windows.Forms.Label()
        Me.TextBoxBemerkung = New System.Windows.Forms.TextBox()
        Me.ButtonArtikelHinzufuegen = New System.Windows.Forms.Button()
        Me.LabelArtikelnummer = New System.Windows.Forms.Label()
        Me.TextBoxMenge = New System.Windows.Forms.TextBox()
        Me.LabelBezeichnung = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.RadioButton_waagrecht = New System.Windows.Forms.RadioButton()
        Me.RadioButton_senkrecht = New System.Windows.Forms.RadioButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TextBoxBreite = New System.Windows.Forms.TextBox()
        Me.TextBoxHoehe = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CheckBoxPositionstext = New System.Windows.Forms.CheckBox()
        Me.TextBoxPositionstext = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(568, 358)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Platten"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CheckBoxPositionstext)
        Me.GroupBox3.Controls.Add(Me.TextBoxPositionstext)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.TextBoxAnzahl)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.LabelLiefArtNr)
        Me.GroupBox3.Controls.Add(Me.TextBoxBemerkung)
        Me.GroupBox3.Controls.Add(Me.ButtonArtikelHinzufuegen)
        Me.GroupBox3.Controls.Add(Me.LabelArtikelnummer)
        Me.GroupBox3.Controls.Add(Me.TextBoxMenge)
        Me.GroupBox3.Controls.Add(Me.LabelBezeichnung)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Location = New System.Drawing.Point(306, 19)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(256, 333)
        Me.GroupBox3.TabIndex = 170
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Informationen"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(153, 136)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(66, 20)
        Me.Label9.TabIndex = 173
        Me.Label9.Text = "in Stück"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 133)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(42, 13)
        Me.Label4.TabIndex = 172
        Me.Label4.Text = "Anzahl:"
        '
        'TextBoxAnzahl
        '
        Me.TextBoxAnzahl.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAnzahl.Location = New System.Drawing.Point(78, 133)
        Me.TextBoxAnzahl.Name = "TextBoxAnzahl"
        Me.TextBoxAnzahl.Size = New System.Drawing.Size(69, 26)
        Me.TextBoxAnzahl.TabIndex = 135
        Me.TextBoxAnzahl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(153, 168)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 20)
        Me.Label3.TabIndex = 170
        Me.Label3.Text = "in m²"
        '
        'LabelLiefArtNr
        '
        Me.LabelLiefArtNr.AutoSize = True
        Me.LabelLiefArtNr.Location = New System.Drawing.Point(7, 105)
        Me.LabelLiefArtNr.Name = "LabelLiefArtNr"
        Me.LabelLiefArtNr.Size = New System.Drawing.Size(48, 13)
        Me.LabelLiefArtNr.TabIndex = 169
        Me.LabelLiefArtNr.Text = "LiefArtNr"
        '
        'TextBoxBemerkung
        '
        Me.TextBoxBemerkung.Location = New System.Drawing.Point(78, 197)
        Me.TextBoxBemerkung.MaxLength = 30
        Me.TextBoxBemerkung.Multiline = True
        Me.TextBoxBemerkung.Name = "TextBoxBemerkung"
        Me.TextBoxBemerkung.Size = New System.Drawing.Size(172, 36)
        Me.TextBoxBemerkung.TabIndex = 150
        '
        'ButtonArtikelHinzufuegen
        '
        Me.ButtonArtikelHinzufuegen.Location = New System.Drawing.Point(78, 292)
        Me.ButtonArtikelHinzufuegen.Name = "ButtonArtikelHinzufuegen"
        Me.ButtonArtikelHinzufuegen.Size = New System.Drawing.Size(172, 35)
        Me.ButtonArtikelHinzufuegen.TabIndex = 160
        Me.ButtonArtikelHinzufuegen.Text = "Artikel der Bestellung hinzufügen"
        Me.ButtonArtikelHinzufuegen.UseVisualStyleBackColor = True
        '
        'LabelArtikelnummer
        '
        Me.LabelArtikelnummer.AutoSize = True
        Me.LabelArtikelnummer.Location = New System.Drawing.Point(7, 85)
        Me.LabelArtikelnummer.Name = "LabelArtikelnummer"
        Me.LabelArtikelnummer.Size = New System.Drawing.Size(73, 13)
        Me.LabelArtikelnummer.TabIndex = 168
        Me.LabelArtikelnummer.Text = "Artikelnummer"
        '
        'TextBoxMenge
        '
        Me.TextBoxMenge.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxMenge.Location = New System.Drawing.Point(78, 165)
        Me.TextBoxMenge.Name = "TextBoxMenge"
        Me.TextBoxMenge.Size = New System.Drawing.Size(69, 26)
        Me.TextBoxMenge.TabIndex = 140
        Me.TextBoxMenge.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelBezeichnung
        '
        Me.LabelBezeichnung.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelBezeichnung.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBezeichnung.Location = New System.Drawing.Point(6, 19)
        Me.LabelBezeichnung.Name = "LabelBezeichnung"
        Me.LabelBezeichnung.Size = New System.Drawing.Size(244, 89)
        Me.LabelBezeichnung.TabIndex = 167
        Me.LabelBezeichnung.Text = "Bezeichnung"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 197)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Bemerkung:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 165)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(43, 13)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Menge:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.GroupBox4)
        Me.GroupBox2.Controls.Add(Me.PictureBox1)
        Me.GroupBox2.Controls.Add(Me.TextBoxBreite)
        Me.GroupBox2.Controls.Add(Me.TextBoxHoehe)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 19)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(294, 333)
        Me.GroupBox2.TabIndex = 169
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Maße"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.RadioButton_waagrecht)
        Me.GroupBox4.Controls.Add(Me.RadioButton_senkrecht)
        Me.GroupBox4.Location = New System.Drawing.Point(161, 44)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(104, 74)
        Me.GroupBox4.TabIndex = 167
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Strukturverlauf"
        '
        'RadioButton_waagrecht
        '
        Me.RadioButton_waagrecht.AutoSize = True
        Me.RadioButton_waagrecht.Location = New System.Drawing.Point(6, 42)
        Me.RadioButton_waagrecht.Name = "RadioButton_waagrecht"
        Me.RadioButton_waagrecht.Size = New System.Drawing.Size(75, 17)
        Me.RadioButton_waagrecht.TabIndex = 175
        Me.RadioButton_waagrecht.TabStop = True
        Me.RadioButton_waagrecht.Text = "waagrecht"
        Me.RadioButton_waagrecht.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_waagrecht.UseVisualStyleBackColor = True
        '
        'RadioButton_senkrecht
        '
        Me.RadioButton_senkrecht.AutoSize = True
        Me.RadioButton_senkrecht.Location = New System.Drawing.Point(6, 19)
        Me.RadioButton_senkrecht.Name = "RadioButton_senkrecht"
        Me.RadioButton_senkrecht.Size = New System.Drawing.Size(72, 17)
        Me.RadioButton_senkrecht.TabIndex = 174
        Me.RadioButton_senkrecht.TabStop = True
        Me.RadioButton_senkrecht.Text = "senkrecht"
        Me.RadioButton_senkrecht.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(6, 19)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(141, 187)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 162
        Me.PictureBox1.TabStop = False
        '
        'TextBoxBreite
        '
        Me.TextBoxBreite.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxBreite.Location = New System.Drawing.Point(41, 236)
        Me.TextBoxBreite.Name = "TextBoxBreite"
        Me.TextBoxBreite.Size = New System.Drawing.Size(69, 26)
        Me.TextBoxBreite.TabIndex = 120
        Me.TextBoxBreite.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxHoehe
        '
        Me.TextBoxHoehe.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxHoehe.Location = New System.Drawing.Point(161, 147)
        Me.TextBoxHoehe.Name = "TextBoxHoehe"
        Me.TextBoxHoehe.Size = New System.Drawing.Size(69, 26)
        Me.TextBoxHoehe.TabIndex = 130
        Me.TextBoxHoehe.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(57, 220)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(34, 13)
        Me.Label8.TabIndex = 166
        Me.Label8.Text = "Breite"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(236, 150)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(51, 20)
        Me.Label6.TabIndex = 163
        Me.Label6.Text = "in mm"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(116, 239)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 20)
        Me.Label1.TabIndex = 165
        Me.Label1.Text = "in mm"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(178, 131)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(33, 13)
        Me.Label7.TabIndex = 164
        Me.Label7.Text = "Höhe"
        '
        'CheckBoxPositionstext
        '
        Me.CheckBoxPositionstext.AutoSize = True
        Me.CheckBoxPositionstext.Location = New System.Drawing.Point(78, 239)
        Me.CheckBoxPositionstext.Name = "CheckBoxPositionstext"
        Me.CheckBoxPositionstext.Size = New System.Drawing.Size(122, 17)
        Me.CheckBoxPositionstext.TabIndex = 176
        Me.CheckBoxPositionstext.Text = "Positionstext an/aus"
        Me.CheckBoxPositionstext.UseVisualStyleBackColor = True
        '
        'TextBoxPositionstext
        '
        Me.TextBoxPositionstext.Location = New System.Drawing.Point(78, 262)
        Me.TextBoxPositionstext.Name = "TextBoxPositionstext"
        Me.TextBoxPositionstext.Size = New System.Drawing.Size(172, 20)
        Me.TextBoxPositionstext.TabIndex = 175
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(7, 265)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(69, 13)
        Me.Label10.TabIndex = 174
        Me.Label10.Text = "Positionstext:"
        '
        'ZuschnittBestellungPlatten
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(586, 382)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ZuschnittBestellungPlatten"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Plattenware im Zuschnitt"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxBemerkung As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxHoehe As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxBreite As System.Windows.Forms.TextBox
    Friend WithEvents ButtonArtikelHinzufuegen As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBoxMenge As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LabelArtikelnummer As System.Windows.Forms.Label
    Friend WithEvents LabelBezeichnung As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelLiefArtNr As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBoxAnzahl As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton_waagrecht As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton_senkrecht As System.Windows.Forms.RadioButton
    Friend WithEvents CheckBoxPositionstext As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxPositionstext As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
End Class
