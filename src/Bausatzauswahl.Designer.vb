<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Bausatzauswahl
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
        Me.CheckedListBoxBausaetze = New System.Windows.Forms.CheckedListBox()
        Me.ButtonSpeichern = New System.Windows.Forms.Button()
        Me.ButtonSpeichernUndAktualisieren = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'CheckedListBoxBausaetze
        '
        Me.CheckedListBoxBausaetze.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckedListBoxBausaetze.CheckOnClick = True
        Me.CheckedListBoxBausaetze.FormattingEnabled = True
        Me.CheckedListBoxBausaetze.Location = New System.Drawing.Point(12, 12)
        Me.CheckedListBoxBausaetze.Name = "CheckedListBoxBausaetze"
        Me.CheckedListBoxBausaetze.Size = New System.Drawing.Size(333, 424)
        Me.CheckedListBoxBausaetze.TabIndex = 0
        '
        'ButtonSpeichern
        '
        Me.ButtonSpeichern.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonSpeichern.Location = New System.Drawing.Point(12, 443)
        Me.ButtonSpeichern.Name = "ButtonSpeichern"
        Me.ButtonSpeichern.Size = New System.Drawing.Size(75, 23)
        Me.ButtonSpeichern.TabIndex = 1
        Me.ButtonSpeichern.Text = "Speichern"
        Me.ButtonSpeichern.UseVisualStyleBackColor = True
        Me.ButtonSpeichern.Visible = False
        '
        'ButtonSpeichernUndAktualisieren
        '
        Me.ButtonSpeichernUndAktualisieren.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSpeichernUndAktualisieren.Location = New System.Drawing.Point(194, 443)
        Me.ButtonSpeichernUndAktualisieren.Name = "ButtonSpeichernUndAktualisieren"
        Me.ButtonSpeichernUndAktualisieren.Size = New System.Drawing.Size(151, 23)
        Me.ButtonSpeichernUndAktualisieren.TabIndex = 2
        Me.ButtonSpeichernUndAktualisieren.Text = "Speichern und Aktualisieren"
        Me.ButtonSpeichernUndAktualisieren.UseVisualStyleBackColor = True
        '
        'Bausatzauswahl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(357, 473)
        Me.Controls.Add(Me.ButtonSpeichernUndAktualisieren)
        Me.Controls.Add(Me.ButtonSpeichern)
        Me.Controls.Add(Me.CheckedListBoxBausaetze)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "Bausatzauswahl"
        Me.Text = "Bausatzauswahl"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CheckedListBoxBausaetze As System.Windows.Forms.CheckedListBox
    Friend WithEvents ButtonSpeichern As System.Windows.Forms.Button
    Friend WithEvents ButtonSpeichernUndAktualisieren As System.Windows.Forms.Button
End Class
