<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FarbeMischenSikkens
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
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.LabelminusFarbe = New System.Windows.Forms.Label
        Me.LabelplusFarbe = New System.Windows.Forms.Label
        Me.LabelVPE = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBoxRalWert = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextBoxAnzahl = New System.Windows.Forms.TextBox
        Me.LabelLiefArtNr = New System.Windows.Forms.Label
        Me.ButtonArtikelHinzufuegen = New System.Windows.Forms.Button
        Me.LabelArtikelnummer = New System.Windows.Forms.Label
        Me.LabelBezeichnung = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.TextBoxPostext = New System.Windows.Forms.TextBox
        Me.LabelPostext = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(430, 332)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Farben"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.LabelPostext)
        Me.GroupBox3.Controls.Add(Me.TextBoxPostext)
        Me.GroupBox3.Controls.Add(Me.LabelminusFarbe)
        Me.GroupBox3.Controls.Add(Me.LabelplusFarbe)
        Me.GroupBox3.Controls.Add(Me.LabelVPE)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.TextBoxRalWert)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.TextBoxAnzahl)
        Me.GroupBox3.Controls.Add(Me.LabelLiefArtNr)
        Me.GroupBox3.Controls.Add(Me.ButtonArtikelHinzufuegen)
        Me.GroupBox3.Controls.Add(Me.LabelArtikelnummer)
        Me.GroupBox3.Controls.Add(Me.LabelBezeichnung)
        Me.GroupBox3.Location = New System.Drawing.Point(166, 19)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(256, 307)
        Me.GroupBox3.TabIndex = 170
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Informationen"
        '
        'LabelminusFarbe
        '
        Me.LabelminusFarbe.BackColor = System.Drawing.Color.Silver
        Me.LabelminusFarbe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelminusFarbe.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelminusFarbe.Location = New System.Drawing.Point(213, 165)
        Me.LabelminusFarbe.Name = "LabelminusFarbe"
        Me.LabelminusFarbe.Size = New System.Drawing.Size(24, 24)
        Me.LabelminusFarbe.TabIndex = 178
        Me.LabelminusFarbe.Text = "-"
        Me.LabelminusFarbe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelplusFarbe
        '
        Me.LabelplusFarbe.BackColor = System.Drawing.Color.Silver
        Me.LabelplusFarbe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelplusFarbe.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelplusFarbe.Location = New System.Drawing.Point(183, 165)
        Me.LabelplusFarbe.Name = "LabelplusFarbe"
        Me.LabelplusFarbe.Size = New System.Drawing.Size(24, 24)
        Me.LabelplusFarbe.TabIndex = 177
        Me.LabelplusFarbe.Text = "+"
        Me.LabelplusFarbe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelVPE
        '
        Me.LabelVPE.AutoSize = True
        Me.LabelVPE.Location = New System.Drawing.Point(7, 146)
        Me.LabelVPE.Name = "LabelVPE"
        Me.LabelVPE.Size = New System.Drawing.Size(28, 13)
        Me.LabelVPE.TabIndex = 176
        Me.LabelVPE.Text = "VPE"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 203)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 13)
        Me.Label1.TabIndex = 175
        Me.Label1.Text = "Sonderfarbe/RAL:"
        '
        'TextBoxRalWert
        '
        Me.TextBoxRalWert.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRalWert.Location = New System.Drawing.Point(105, 196)
        Me.TextBoxRalWert.MaxLength = 30
        Me.TextBoxRalWert.Name = "TextBoxRalWert"
        Me.TextBoxRalWert.Size = New System.Drawing.Size(132, 26)
        Me.TextBoxRalWert.TabIndex = 174
        Me.TextBoxRalWert.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 171)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(43, 13)
        Me.Label4.TabIndex = 172
        Me.Label4.Text = "Menge:"
        '
        'TextBoxAnzahl
        '
        Me.TextBoxAnzahl.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAnzahl.Location = New System.Drawing.Point(105, 163)
        Me.TextBoxAnzahl.Name = "TextBoxAnzahl"
        Me.TextBoxAnzahl.Size = New System.Drawing.Size(69, 26)
        Me.TextBoxAnzahl.TabIndex = 135
        Me.TextBoxAnzahl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelLiefArtNr
        '
        Me.LabelLiefArtNr.AutoSize = True
        Me.LabelLiefArtNr.Location = New System.Drawing.Point(7, 115)
        Me.LabelLiefArtNr.Name = "LabelLiefArtNr"
        Me.LabelLiefArtNr.Size = New System.Drawing.Size(48, 13)
        Me.LabelLiefArtNr.TabIndex = 169
        Me.LabelLiefArtNr.Text = "LiefArtNr"
        '
        'ButtonArtikelHinzufuegen
        '
        Me.ButtonArtikelHinzufuegen.Location = New System.Drawing.Point(78, 266)
        Me.ButtonArtikelHinzufuegen.Name = "ButtonArtikelHinzufuegen"
        Me.ButtonArtikelHinzufuegen.Size = New System.Drawing.Size(172, 35)
        Me.ButtonArtikelHinzufuegen.TabIndex = 190
        Me.ButtonArtikelHinzufuegen.Text = "Artikel der Bestellung hinzufügen"
        Me.ButtonArtikelHinzufuegen.UseVisualStyleBackColor = True
        '
        'LabelArtikelnummer
        '
        Me.LabelArtikelnummer.AutoSize = True
        Me.LabelArtikelnummer.Location = New System.Drawing.Point(7, 102)
        Me.LabelArtikelnummer.Name = "LabelArtikelnummer"
        Me.LabelArtikelnummer.Size = New System.Drawing.Size(73, 13)
        Me.LabelArtikelnummer.TabIndex = 168
        Me.LabelArtikelnummer.Text = "Artikelnummer"
        '
        'LabelBezeichnung
        '
        Me.LabelBezeichnung.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelBezeichnung.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBezeichnung.Location = New System.Drawing.Point(6, 19)
        Me.LabelBezeichnung.Name = "LabelBezeichnung"
        Me.LabelBezeichnung.Size = New System.Drawing.Size(244, 63)
        Me.LabelBezeichnung.TabIndex = 167
        Me.LabelBezeichnung.Text = "Bezeichnung"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.PictureBox1)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 19)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(154, 307)
        Me.GroupBox2.TabIndex = 169
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Artikelbild"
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
        'TextBoxPostext
        '
        Me.TextBoxPostext.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxPostext.Location = New System.Drawing.Point(105, 228)
        Me.TextBoxPostext.Name = "TextBoxPostext"
        Me.TextBoxPostext.Size = New System.Drawing.Size(132, 26)
        Me.TextBoxPostext.TabIndex = 179
        '
        'LabelPostext
        '
        Me.LabelPostext.AutoSize = True
        Me.LabelPostext.Location = New System.Drawing.Point(6, 236)
        Me.LabelPostext.Name = "LabelPostext"
        Me.LabelPostext.Size = New System.Drawing.Size(69, 13)
        Me.LabelPostext.TabIndex = 180
        Me.LabelPostext.Text = "Positionstext:"
        '
        'FarbeMischenSikkens
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(442, 356)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FarbeMischenSikkens"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SIKKENS Farbmischung"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonArtikelHinzufuegen As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelArtikelnummer As System.Windows.Forms.Label
    Friend WithEvents LabelBezeichnung As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelLiefArtNr As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBoxAnzahl As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxRalWert As System.Windows.Forms.TextBox
    Friend WithEvents LabelVPE As System.Windows.Forms.Label
    Friend WithEvents LabelplusFarbe As System.Windows.Forms.Label
    Friend WithEvents LabelminusFarbe As System.Windows.Forms.Label
    Friend WithEvents LabelPostext As System.Windows.Forms.Label
    Friend WithEvents TextBoxPostext As System.Windows.Forms.TextBox
End Class
