<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PseudoArtikelErfassen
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
        Me.TextBoxArtikelnummer = New System.Windows.Forms.TextBox
        Me.TextBoxBeschreibung = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.ButtonHinzufuegen = New System.Windows.Forms.Button
        Me.ButtonAbbrechen = New System.Windows.Forms.Button
        Me.TextBoxMenge = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'TextBoxArtikelnummer
        '
        Me.TextBoxArtikelnummer.Location = New System.Drawing.Point(12, 25)
        Me.TextBoxArtikelnummer.MaxLength = 20
        Me.TextBoxArtikelnummer.Name = "TextBoxArtikelnummer"
        Me.TextBoxArtikelnummer.Size = New System.Drawing.Size(209, 20)
        Me.TextBoxArtikelnummer.TabIndex = 0
        '
        'TextBoxBeschreibung
        '
        Me.TextBoxBeschreibung.Location = New System.Drawing.Point(12, 73)
        Me.TextBoxBeschreibung.MaxLength = 50
        Me.TextBoxBeschreibung.Multiline = True
        Me.TextBoxBeschreibung.Name = "TextBoxBeschreibung"
        Me.TextBoxBeschreibung.Size = New System.Drawing.Size(209, 39)
        Me.TextBoxBeschreibung.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Artikelnummer"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Artikelbeschreibung"
        '
        'ButtonHinzufuegen
        '
        Me.ButtonHinzufuegen.Location = New System.Drawing.Point(121, 138)
        Me.ButtonHinzufuegen.Name = "ButtonHinzufuegen"
        Me.ButtonHinzufuegen.Size = New System.Drawing.Size(100, 23)
        Me.ButtonHinzufuegen.TabIndex = 4
        Me.ButtonHinzufuegen.Text = "Hinzufügen"
        Me.ButtonHinzufuegen.UseVisualStyleBackColor = True
        '
        'ButtonAbbrechen
        '
        Me.ButtonAbbrechen.Location = New System.Drawing.Point(121, 167)
        Me.ButtonAbbrechen.Name = "ButtonAbbrechen"
        Me.ButtonAbbrechen.Size = New System.Drawing.Size(100, 23)
        Me.ButtonAbbrechen.TabIndex = 5
        Me.ButtonAbbrechen.Text = "Abbrechen"
        Me.ButtonAbbrechen.UseVisualStyleBackColor = True
        '
        'TextBoxMenge
        '
        Me.TextBoxMenge.Location = New System.Drawing.Point(15, 140)
        Me.TextBoxMenge.Name = "TextBoxMenge"
        Me.TextBoxMenge.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxMenge.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 124)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Menge"
        '
        'PseudoArtikelErfassen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(230, 201)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBoxMenge)
        Me.Controls.Add(Me.ButtonAbbrechen)
        Me.Controls.Add(Me.ButtonHinzufuegen)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBoxBeschreibung)
        Me.Controls.Add(Me.TextBoxArtikelnummer)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "PseudoArtikelErfassen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Artikel hinzufügen"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBoxArtikelnummer As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxBeschreibung As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ButtonHinzufuegen As System.Windows.Forms.Button
    Friend WithEvents ButtonAbbrechen As System.Windows.Forms.Button
    Friend WithEvents TextBoxMenge As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
