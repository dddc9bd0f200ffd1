<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FertigungInnenfensterbankGreenteq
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FertigungInnenfensterbankGreenteq))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ComboBoxSeitenkantentypLinks = New System.Windows.Forms.ComboBox
        Me.ComboBoxAusladung = New System.Windows.Forms.ComboBox
        Me.ComboBoxFarbe = New System.Windows.Forms.ComboBox
        Me.ComboBoxTyp = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.TextBoxPositionstext = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.ButtonHinzufuegen = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.TextBoxAnzahl = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TextBoxGesamtlaenge = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.PictureBoxLinks = New System.Windows.Forms.PictureBox
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBoxLinks, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.PictureBoxLinks)
        Me.GroupBox1.Controls.Add(Me.ComboBoxSeitenkantentypLinks)
        Me.GroupBox1.Controls.Add(Me.ComboBoxAusladung)
        Me.GroupBox1.Controls.Add(Me.ComboBoxFarbe)
        Me.GroupBox1.Controls.Add(Me.ComboBoxTyp)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.TextBoxPositionstext)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.ButtonHinzufuegen)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.TextBoxAnzahl)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.TextBoxGesamtlaenge)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(465, 260)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "greenteQ Innenfensterbank im Zuschnitt"
        '
        'ComboBoxSeitenkantentypLinks
        '
        Me.ComboBoxSeitenkantentypLinks.FormattingEnabled = True
        Me.ComboBoxSeitenkantentypLinks.Location = New System.Drawing.Point(169, 100)
        Me.ComboBoxSeitenkantentypLinks.Name = "ComboBoxSeitenkantentypLinks"
        Me.ComboBoxSeitenkantentypLinks.Size = New System.Drawing.Size(264, 21)
        Me.ComboBoxSeitenkantentypLinks.TabIndex = 30
        '
        'ComboBoxAusladung
        '
        Me.ComboBoxAusladung.FormattingEnabled = True
        Me.ComboBoxAusladung.Location = New System.Drawing.Point(169, 73)
        Me.ComboBoxAusladung.Name = "ComboBoxAusladung"
        Me.ComboBoxAusladung.Size = New System.Drawing.Size(264, 21)
        Me.ComboBoxAusladung.TabIndex = 29
        '
        'ComboBoxFarbe
        '
        Me.ComboBoxFarbe.FormattingEnabled = True
        Me.ComboBoxFarbe.Location = New System.Drawing.Point(169, 46)
        Me.ComboBoxFarbe.Name = "ComboBoxFarbe"
        Me.ComboBoxFarbe.Size = New System.Drawing.Size(264, 21)
        Me.ComboBoxFarbe.TabIndex = 28
        '
        'ComboBoxTyp
        '
        Me.ComboBoxTyp.FormattingEnabled = True
        Me.ComboBoxTyp.Location = New System.Drawing.Point(169, 19)
        Me.ComboBoxTyp.Name = "ComboBoxTyp"
        Me.ComboBoxTyp.Size = New System.Drawing.Size(264, 21)
        Me.ComboBoxTyp.TabIndex = 27
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(13, 182)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(69, 13)
        Me.Label13.TabIndex = 26
        Me.Label13.Text = "Positionstext:"
        '
        'TextBoxPositionstext
        '
        Me.TextBoxPositionstext.Location = New System.Drawing.Point(169, 179)
        Me.TextBoxPositionstext.MaxLength = 30
        Me.TextBoxPositionstext.Name = "TextBoxPositionstext"
        Me.TextBoxPositionstext.Size = New System.Drawing.Size(264, 20)
        Me.TextBoxPositionstext.TabIndex = 25
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(13, 76)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(60, 13)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "Ausladung:"
        '
        'ButtonHinzufuegen
        '
        Me.ButtonHinzufuegen.Location = New System.Drawing.Point(169, 205)
        Me.ButtonHinzufuegen.Name = "ButtonHinzufuegen"
        Me.ButtonHinzufuegen.Size = New System.Drawing.Size(264, 41)
        Me.ButtonHinzufuegen.TabIndex = 20
        Me.ButtonHinzufuegen.Text = "Hinzufügen"
        Me.ButtonHinzufuegen.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(13, 156)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(42, 13)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "Anzahl:"
        '
        'TextBoxAnzahl
        '
        Me.TextBoxAnzahl.Location = New System.Drawing.Point(169, 153)
        Me.TextBoxAnzahl.MaxLength = 3
        Me.TextBoxAnzahl.Name = "TextBoxAnzahl"
        Me.TextBoxAnzahl.Size = New System.Drawing.Size(264, 20)
        Me.TextBoxAnzahl.TabIndex = 18
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(13, 103)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(87, 13)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Seitenkantentyp:"
        '
        'TextBoxGesamtlaenge
        '
        Me.TextBoxGesamtlaenge.Location = New System.Drawing.Point(169, 127)
        Me.TextBoxGesamtlaenge.MaxLength = 5
        Me.TextBoxGesamtlaenge.Name = "TextBoxGesamtlaenge"
        Me.TextBoxGesamtlaenge.Size = New System.Drawing.Size(264, 20)
        Me.TextBoxGesamtlaenge.TabIndex = 11
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(13, 130)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(150, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Gesamtlänge (Endmaß) in mm:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(13, 49)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(37, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Farbe:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(13, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(28, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Typ:"
        '
        'PictureBoxLinks
        '
        Me.PictureBoxLinks.Image = CType(resources.GetObject("PictureBoxLinks.Image"), System.Drawing.Image)
        Me.PictureBoxLinks.InitialImage = CType(resources.GetObject("PictureBoxLinks.InitialImage"), System.Drawing.Image)
        Me.PictureBoxLinks.Location = New System.Drawing.Point(439, 103)
        Me.PictureBoxLinks.Name = "PictureBoxLinks"
        Me.PictureBoxLinks.Size = New System.Drawing.Size(17, 17)
        Me.PictureBoxLinks.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxLinks.TabIndex = 37
        Me.PictureBoxLinks.TabStop = False
        '
        'FertigungInnenfensterbankGreenteq
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(489, 284)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FertigungInnenfensterbankGreenteq"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Fertigungsartikel"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBoxLinks, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBoxGesamtlaenge As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ButtonHinzufuegen As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBoxAnzahl As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBoxPositionstext As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxTyp As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxAusladung As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxFarbe As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxSeitenkantentypLinks As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBoxLinks As System.Windows.Forms.PictureBox
End Class
