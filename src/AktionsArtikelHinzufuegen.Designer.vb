<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AktionsArtikelHinzufuegen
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
        Me.PictureBoxArtikelbild = New System.Windows.Forms.PictureBox()
        Me.LabelArtikelbeschreibung = New System.Windows.Forms.Label()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.ButtonAbbrechen = New System.Windows.Forms.Button()
        Me.TextBoxMenge = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LabelArtNr = New System.Windows.Forms.Label()
        Me.LabelVPE = New System.Windows.Forms.Label()
        Me.LabelPreis = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        CType(Me.PictureBoxArtikelbild, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBoxArtikelbild
        '
        Me.PictureBoxArtikelbild.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxArtikelbild.Location = New System.Drawing.Point(12, 12)
        Me.PictureBoxArtikelbild.Name = "PictureBoxArtikelbild"
        Me.PictureBoxArtikelbild.Size = New System.Drawing.Size(225, 225)
        Me.PictureBoxArtikelbild.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxArtikelbild.TabIndex = 0
        Me.PictureBoxArtikelbild.TabStop = False
        '
        'LabelArtikelbeschreibung
        '
        Me.LabelArtikelbeschreibung.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelArtikelbeschreibung.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelArtikelbeschreibung.Location = New System.Drawing.Point(12, 251)
        Me.LabelArtikelbeschreibung.Name = "LabelArtikelbeschreibung"
        Me.LabelArtikelbeschreibung.Size = New System.Drawing.Size(470, 162)
        Me.LabelArtikelbeschreibung.TabIndex = 1
        Me.LabelArtikelbeschreibung.Text = "LabelArtikelbeschreibung"
        '
        'ButtonOK
        '
        Me.ButtonOK.Location = New System.Drawing.Point(133, 168)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(98, 23)
        Me.ButtonOK.TabIndex = 2
        Me.ButtonOK.Text = "OK"
        Me.ButtonOK.UseVisualStyleBackColor = True
        '
        'ButtonAbbrechen
        '
        Me.ButtonAbbrechen.Location = New System.Drawing.Point(133, 197)
        Me.ButtonAbbrechen.Name = "ButtonAbbrechen"
        Me.ButtonAbbrechen.Size = New System.Drawing.Size(98, 23)
        Me.ButtonAbbrechen.TabIndex = 3
        Me.ButtonAbbrechen.Text = "Abbrechen"
        Me.ButtonAbbrechen.UseVisualStyleBackColor = True
        '
        'TextBoxMenge
        '
        Me.TextBoxMenge.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxMenge.Location = New System.Drawing.Point(133, 140)
        Me.TextBoxMenge.Name = "TextBoxMenge"
        Me.TextBoxMenge.Size = New System.Drawing.Size(98, 22)
        Me.TextBoxMenge.TabIndex = 4
        Me.TextBoxMenge.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 143)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 16)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Bestellmenge:"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.LabelArtNr)
        Me.Panel1.Controls.Add(Me.LabelVPE)
        Me.Panel1.Controls.Add(Me.LabelPreis)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.ButtonOK)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.ButtonAbbrechen)
        Me.Panel1.Controls.Add(Me.TextBoxMenge)
        Me.Panel1.Location = New System.Drawing.Point(246, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(236, 225)
        Me.Panel1.TabIndex = 6
        '
        'LabelArtNr
        '
        Me.LabelArtNr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelArtNr.Location = New System.Drawing.Point(71, 57)
        Me.LabelArtNr.Name = "LabelArtNr"
        Me.LabelArtNr.Size = New System.Drawing.Size(160, 16)
        Me.LabelArtNr.TabIndex = 11
        Me.LabelArtNr.Text = "Preis:"
        Me.LabelArtNr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelVPE
        '
        Me.LabelVPE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVPE.Location = New System.Drawing.Point(71, 34)
        Me.LabelVPE.Name = "LabelVPE"
        Me.LabelVPE.Size = New System.Drawing.Size(160, 16)
        Me.LabelVPE.TabIndex = 10
        Me.LabelVPE.Text = "Preis:"
        Me.LabelVPE.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelPreis
        '
        Me.LabelPreis.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPreis.Location = New System.Drawing.Point(71, 11)
        Me.LabelPreis.Name = "LabelPreis"
        Me.LabelPreis.Size = New System.Drawing.Size(160, 16)
        Me.LabelPreis.TabIndex = 9
        Me.LabelPreis.Text = "Preis:"
        Me.LabelPreis.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(3, 57)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(62, 16)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Artikelnr.:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(3, 34)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 16)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "VPE:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 16)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Preis:"
        '
        'AktionsArtikelHinzufuegen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(494, 422)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.LabelArtikelbeschreibung)
        Me.Controls.Add(Me.PictureBoxArtikelbild)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AktionsArtikelHinzufuegen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Artikel"
        CType(Me.PictureBoxArtikelbild, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBoxArtikelbild As System.Windows.Forms.PictureBox
    Friend WithEvents LabelArtikelbeschreibung As System.Windows.Forms.Label
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents ButtonAbbrechen As System.Windows.Forms.Button
    Friend WithEvents TextBoxMenge As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LabelArtNr As System.Windows.Forms.Label
    Friend WithEvents LabelVPE As System.Windows.Forms.Label
    Friend WithEvents LabelPreis As System.Windows.Forms.Label
End Class
