<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FertigungInnenfensterbank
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ButtonHinzufuegen = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.TextBoxAnzahl = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.ListBoxSeitenkantenfarbe = New System.Windows.Forms.ListBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.CheckBoxSeitenkanteJaNein = New System.Windows.Forms.CheckBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.ListBoxSeitenkantentyp = New System.Windows.Forms.ListBox
        Me.TextBoxGesamtlaenge = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.PictureBoxArtikelbild = New System.Windows.Forms.PictureBox
        Me.TextBoxAusladung = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextBoxTyp = New System.Windows.Forms.TextBox
        Me.TextBoxbezeichnung = New System.Windows.Forms.TextBox
        Me.TextBoxvbhartikelnummer = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBoxFarbe = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.TextBoxForm = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.TextBoxPositionstext = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBoxArtikelbild, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.TextBoxPositionstext)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.TextBoxForm)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.TextBoxFarbe)
        Me.GroupBox1.Controls.Add(Me.ButtonHinzufuegen)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.TextBoxAnzahl)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.ListBoxSeitenkantenfarbe)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.CheckBoxSeitenkanteJaNein)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.ListBoxSeitenkantentyp)
        Me.GroupBox1.Controls.Add(Me.TextBoxGesamtlaenge)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.PictureBoxArtikelbild)
        Me.GroupBox1.Controls.Add(Me.TextBoxAusladung)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.TextBoxTyp)
        Me.GroupBox1.Controls.Add(Me.TextBoxbezeichnung)
        Me.GroupBox1.Controls.Add(Me.TextBoxvbhartikelnummer)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(673, 337)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Innenfensterbank im Zuschnitt"
        '
        'ButtonHinzufuegen
        '
        Me.ButtonHinzufuegen.Location = New System.Drawing.Point(477, 286)
        Me.ButtonHinzufuegen.Name = "ButtonHinzufuegen"
        Me.ButtonHinzufuegen.Size = New System.Drawing.Size(170, 41)
        Me.ButtonHinzufuegen.TabIndex = 20
        Me.ButtonHinzufuegen.Text = "Hinzufügen"
        Me.ButtonHinzufuegen.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(321, 237)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(42, 13)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "Anzahl:"
        '
        'TextBoxAnzahl
        '
        Me.TextBoxAnzahl.Location = New System.Drawing.Point(477, 234)
        Me.TextBoxAnzahl.Name = "TextBoxAnzahl"
        Me.TextBoxAnzahl.Size = New System.Drawing.Size(170, 20)
        Me.TextBoxAnzahl.TabIndex = 18
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(321, 150)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(97, 13)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "Seitenkantenfarbe:"
        '
        'ListBoxSeitenkantenfarbe
        '
        Me.ListBoxSeitenkantenfarbe.FormattingEnabled = True
        Me.ListBoxSeitenkantenfarbe.Items.AddRange(New Object() {"001", "Hellgrau (018)", "Creme (167)"})
        Me.ListBoxSeitenkantenfarbe.Location = New System.Drawing.Point(477, 146)
        Me.ListBoxSeitenkantenfarbe.Name = "ListBoxSeitenkantenfarbe"
        Me.ListBoxSeitenkantenfarbe.Size = New System.Drawing.Size(170, 56)
        Me.ListBoxSeitenkantenfarbe.TabIndex = 16
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(321, 32)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(103, 13)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Seitenkante ja/nein:"
        '
        'CheckBoxSeitenkanteJaNein
        '
        Me.CheckBoxSeitenkanteJaNein.AutoSize = True
        Me.CheckBoxSeitenkanteJaNein.Location = New System.Drawing.Point(477, 32)
        Me.CheckBoxSeitenkanteJaNein.Name = "CheckBoxSeitenkanteJaNein"
        Me.CheckBoxSeitenkanteJaNein.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeitenkanteJaNein.TabIndex = 14
        Me.CheckBoxSeitenkanteJaNein.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(321, 58)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(87, 13)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Seitenkantentyp:"
        '
        'ListBoxSeitenkantentyp
        '
        Me.ListBoxSeitenkantentyp.FormattingEnabled = True
        Me.ListBoxSeitenkantentyp.Items.AddRange(New Object() {"130", "Exc 220", "Ele 34"})
        Me.ListBoxSeitenkantentyp.Location = New System.Drawing.Point(477, 58)
        Me.ListBoxSeitenkantentyp.Name = "ListBoxSeitenkantentyp"
        Me.ListBoxSeitenkantentyp.Size = New System.Drawing.Size(170, 82)
        Me.ListBoxSeitenkantentyp.TabIndex = 12
        '
        'TextBoxGesamtlaenge
        '
        Me.TextBoxGesamtlaenge.Location = New System.Drawing.Point(477, 208)
        Me.TextBoxGesamtlaenge.Name = "TextBoxGesamtlaenge"
        Me.TextBoxGesamtlaenge.Size = New System.Drawing.Size(170, 20)
        Me.TextBoxGesamtlaenge.TabIndex = 11
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(321, 211)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(150, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Gesamtlänge (Endmaß) in mm:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(22, 189)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Artikelbild:"
        '
        'PictureBoxArtikelbild
        '
        Me.PictureBoxArtikelbild.Location = New System.Drawing.Point(129, 185)
        Me.PictureBoxArtikelbild.Name = "PictureBoxArtikelbild"
        Me.PictureBoxArtikelbild.Size = New System.Drawing.Size(170, 142)
        Me.PictureBoxArtikelbild.TabIndex = 8
        Me.PictureBoxArtikelbild.TabStop = False
        '
        'TextBoxAusladung
        '
        Me.TextBoxAusladung.Location = New System.Drawing.Point(129, 133)
        Me.TextBoxAusladung.Name = "TextBoxAusladung"
        Me.TextBoxAusladung.Size = New System.Drawing.Size(170, 20)
        Me.TextBoxAusladung.TabIndex = 7
        Me.TextBoxAusladung.Text = "100"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(22, 110)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(37, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Farbe:"
        '
        'TextBoxTyp
        '
        Me.TextBoxTyp.Location = New System.Drawing.Point(129, 81)
        Me.TextBoxTyp.Name = "TextBoxTyp"
        Me.TextBoxTyp.Size = New System.Drawing.Size(170, 20)
        Me.TextBoxTyp.TabIndex = 5
        Me.TextBoxTyp.Text = "EXC"
        '
        'TextBoxbezeichnung
        '
        Me.TextBoxbezeichnung.Location = New System.Drawing.Point(129, 55)
        Me.TextBoxbezeichnung.Name = "TextBoxbezeichnung"
        Me.TextBoxbezeichnung.Size = New System.Drawing.Size(170, 20)
        Me.TextBoxbezeichnung.TabIndex = 4
        Me.TextBoxbezeichnung.Text = "Test Artikel"
        '
        'TextBoxvbhartikelnummer
        '
        Me.TextBoxvbhartikelnummer.Location = New System.Drawing.Point(129, 29)
        Me.TextBoxvbhartikelnummer.Name = "TextBoxvbhartikelnummer"
        Me.TextBoxvbhartikelnummer.Size = New System.Drawing.Size(170, 20)
        Me.TextBoxvbhartikelnummer.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(22, 84)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(28, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Typ:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(22, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Bezeichnung:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(22, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(101, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "BELSARO Artikelnummer:"
        '
        'TextBoxFarbe
        '
        Me.TextBoxFarbe.Location = New System.Drawing.Point(129, 107)
        Me.TextBoxFarbe.Name = "TextBoxFarbe"
        Me.TextBoxFarbe.Size = New System.Drawing.Size(170, 20)
        Me.TextBoxFarbe.TabIndex = 21
        Me.TextBoxFarbe.Text = "001"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(22, 136)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(60, 13)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "Ausladung:"
        '
        'TextBoxForm
        '
        Me.TextBoxForm.Location = New System.Drawing.Point(129, 159)
        Me.TextBoxForm.Name = "TextBoxForm"
        Me.TextBoxForm.Size = New System.Drawing.Size(170, 20)
        Me.TextBoxForm.TabIndex = 23
        Me.TextBoxForm.Text = "form"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(22, 162)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(33, 13)
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "Form:"
        '
        'TextBoxPositionstext
        '
        Me.TextBoxPositionstext.Location = New System.Drawing.Point(477, 260)
        Me.TextBoxPositionstext.MaxLength = 30
        Me.TextBoxPositionstext.Name = "TextBoxPositionstext"
        Me.TextBoxPositionstext.Size = New System.Drawing.Size(170, 20)
        Me.TextBoxPositionstext.TabIndex = 25
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(321, 263)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(69, 13)
        Me.Label13.TabIndex = 26
        Me.Label13.Text = "Positionstext:"
        '
        'FertigungInnenfensterbank
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(697, 361)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FertigungInnenfensterbank"
        Me.Text = "Fertigungsposition Innenfensterbank"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBoxArtikelbild, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxTyp As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxbezeichnung As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxvbhartikelnummer As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxAusladung As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PictureBoxArtikelbild As System.Windows.Forms.PictureBox
    Friend WithEvents TextBoxGesamtlaenge As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ListBoxSeitenkantenfarbe As System.Windows.Forms.ListBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxSeitenkanteJaNein As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ListBoxSeitenkantentyp As System.Windows.Forms.ListBox
    Friend WithEvents ButtonHinzufuegen As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBoxAnzahl As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBoxFarbe As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBoxForm As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBoxPositionstext As System.Windows.Forms.TextBox
End Class
