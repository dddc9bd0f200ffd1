<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Auftragsverfolgung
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
        Me.ListViewOverview = New System.Windows.Forms.ListView
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.ButtonNachDatum = New System.Windows.Forms.Button
        Me.DateTimePickerBis = New System.Windows.Forms.DateTimePicker
        Me.DateTimePickerStart = New System.Windows.Forms.DateTimePicker
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.ButtonNachArtikel = New System.Windows.Forms.Button
        Me.TextBoxNachArtikel = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.ButtonKommission = New System.Windows.Forms.Button
        Me.TextBoxKommission = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ButtonNaechsteAuslieferung = New System.Windows.Forms.Button
        Me.ButtonAlleOffene = New System.Windows.Forms.Button
        Me.ButtonVor = New System.Windows.Forms.Button
        Me.DataGridViewPositionen = New System.Windows.Forms.DataGridView
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataGridViewPositionen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ListViewOverview
        '
        Me.ListViewOverview.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListViewOverview.Location = New System.Drawing.Point(12, 125)
        Me.ListViewOverview.MultiSelect = False
        Me.ListViewOverview.Name = "ListViewOverview"
        Me.ListViewOverview.Size = New System.Drawing.Size(819, 319)
        Me.ListViewOverview.TabIndex = 0
        Me.ListViewOverview.UseCompatibleStateImageBehavior = False
        Me.ListViewOverview.View = System.Windows.Forms.View.Details
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.ButtonNachDatum)
        Me.GroupBox1.Controls.Add(Me.DateTimePickerBis)
        Me.GroupBox1.Controls.Add(Me.DateTimePickerStart)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.ButtonNachArtikel)
        Me.GroupBox1.Controls.Add(Me.TextBoxNachArtikel)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.ButtonKommission)
        Me.GroupBox1.Controls.Add(Me.TextBoxKommission)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.ButtonNaechsteAuslieferung)
        Me.GroupBox1.Controls.Add(Me.ButtonAlleOffene)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(819, 107)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Filterfunktionen"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(6, 19)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(175, 23)
        Me.Button1.TabIndex = 15
        Me.Button1.Text = "Letzten 20 Aufträge abrufen"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ButtonNachDatum
        '
        Me.ButtonNachDatum.Location = New System.Drawing.Point(530, 76)
        Me.ButtonNachDatum.Name = "ButtonNachDatum"
        Me.ButtonNachDatum.Size = New System.Drawing.Size(200, 24)
        Me.ButtonNachDatum.TabIndex = 14
        Me.ButtonNachDatum.Text = "Nach Datum abrufen"
        Me.ButtonNachDatum.UseVisualStyleBackColor = True
        '
        'DateTimePickerBis
        '
        Me.DateTimePickerBis.Location = New System.Drawing.Point(530, 50)
        Me.DateTimePickerBis.Name = "DateTimePickerBis"
        Me.DateTimePickerBis.Size = New System.Drawing.Size(200, 20)
        Me.DateTimePickerBis.TabIndex = 13
        '
        'DateTimePickerStart
        '
        Me.DateTimePickerStart.Location = New System.Drawing.Point(530, 21)
        Me.DateTimePickerStart.Name = "DateTimePickerStart"
        Me.DateTimePickerStart.Size = New System.Drawing.Size(200, 20)
        Me.DateTimePickerStart.TabIndex = 12
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(501, 53)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(23, 13)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "bis:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(496, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(28, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "von:"
        '
        'ButtonNachArtikel
        '
        Me.ButtonNachArtikel.Location = New System.Drawing.Point(445, 49)
        Me.ButtonNachArtikel.Name = "ButtonNachArtikel"
        Me.ButtonNachArtikel.Size = New System.Drawing.Size(34, 22)
        Me.ButtonNachArtikel.TabIndex = 8
        Me.ButtonNachArtikel.Text = "OK"
        Me.ButtonNachArtikel.UseVisualStyleBackColor = True
        '
        'TextBoxNachArtikel
        '
        Me.TextBoxNachArtikel.Location = New System.Drawing.Point(305, 50)
        Me.TextBoxNachArtikel.Name = "TextBoxNachArtikel"
        Me.TextBoxNachArtikel.Size = New System.Drawing.Size(134, 20)
        Me.TextBoxNachArtikel.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(199, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(105, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Nach Artikelnummer:"
        '
        'ButtonKommission
        '
        Me.ButtonKommission.Location = New System.Drawing.Point(445, 20)
        Me.ButtonKommission.Name = "ButtonKommission"
        Me.ButtonKommission.Size = New System.Drawing.Size(34, 22)
        Me.ButtonKommission.TabIndex = 5
        Me.ButtonKommission.Text = "OK"
        Me.ButtonKommission.UseVisualStyleBackColor = True
        '
        'TextBoxKommission
        '
        Me.TextBoxKommission.Location = New System.Drawing.Point(305, 21)
        Me.TextBoxKommission.Name = "TextBoxKommission"
        Me.TextBoxKommission.Size = New System.Drawing.Size(134, 20)
        Me.TextBoxKommission.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(199, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Nach Kommission:"
        '
        'ButtonNaechsteAuslieferung
        '
        Me.ButtonNaechsteAuslieferung.Location = New System.Drawing.Point(6, 77)
        Me.ButtonNaechsteAuslieferung.Name = "ButtonNaechsteAuslieferung"
        Me.ButtonNaechsteAuslieferung.Size = New System.Drawing.Size(175, 23)
        Me.ButtonNaechsteAuslieferung.TabIndex = 2
        Me.ButtonNaechsteAuslieferung.Text = "Nächste Auslieferung"
        Me.ButtonNaechsteAuslieferung.UseVisualStyleBackColor = True
        '
        'ButtonAlleOffene
        '
        Me.ButtonAlleOffene.Location = New System.Drawing.Point(6, 48)
        Me.ButtonAlleOffene.Name = "ButtonAlleOffene"
        Me.ButtonAlleOffene.Size = New System.Drawing.Size(175, 23)
        Me.ButtonAlleOffene.TabIndex = 1
        Me.ButtonAlleOffene.Text = "Alle offene Positionen abrufen"
        Me.ButtonAlleOffene.UseVisualStyleBackColor = True
        '
        'ButtonVor
        '
        Me.ButtonVor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonVor.Location = New System.Drawing.Point(12, 444)
        Me.ButtonVor.Name = "ButtonVor"
        Me.ButtonVor.Size = New System.Drawing.Size(819, 28)
        Me.ButtonVor.TabIndex = 3
        Me.ButtonVor.Text = "\/"
        Me.ButtonVor.UseVisualStyleBackColor = True
        '
        'DataGridViewPositionen
        '
        Me.DataGridViewPositionen.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewPositionen.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewPositionen.Location = New System.Drawing.Point(12, 478)
        Me.DataGridViewPositionen.Name = "DataGridViewPositionen"
        Me.DataGridViewPositionen.RowHeadersWidth = 15
        Me.DataGridViewPositionen.Size = New System.Drawing.Size(819, 91)
        Me.DataGridViewPositionen.TabIndex = 4
        '
        'Auftragsverfolgung
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(843, 581)
        Me.Controls.Add(Me.DataGridViewPositionen)
        Me.Controls.Add(Me.ButtonVor)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ListViewOverview)
        Me.Name = "Auftragsverfolgung"
        Me.Text = "Auftragsverfolgung"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DataGridViewPositionen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListViewOverview As System.Windows.Forms.ListView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonAlleOffene As System.Windows.Forms.Button
    Friend WithEvents ButtonNaechsteAuslieferung As System.Windows.Forms.Button
    Friend WithEvents ButtonNachArtikel As System.Windows.Forms.Button
    Friend WithEvents TextBoxNachArtikel As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ButtonKommission As System.Windows.Forms.Button
    Friend WithEvents TextBoxKommission As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ButtonNachDatum As System.Windows.Forms.Button
    Friend WithEvents DateTimePickerBis As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePickerStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ButtonVor As System.Windows.Forms.Button
    Friend WithEvents DataGridViewPositionen As System.Windows.Forms.DataGridView
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
