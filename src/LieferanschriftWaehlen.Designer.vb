<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LieferanschriftWaehlen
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LieferanschriftWaehlen))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ButtonAuswahl = New System.Windows.Forms.ToolStripButton()
        Me.ButtonLieferadresseWaehlenUndStandardHinterlegen = New System.Windows.Forms.ToolStripButton()
        Me.ListBoxAdresse = New System.Windows.Forms.ListBox()
        Me.PropertyGrid1 = New System.Windows.Forms.PropertyGrid()
        Me.ToolStrip1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(733, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ButtonAuswahl, Me.ButtonLieferadresseWaehlenUndStandardHinterlegen})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 244)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(733, 25)
        Me.ToolStrip2.TabIndex = 1
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'ButtonAuswahl
        '
        Me.ButtonAuswahl.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ButtonAuswahl.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAuswahl.Image = CType(resources.GetObject("ButtonAuswahl.Image"), System.Drawing.Image)
        Me.ButtonAuswahl.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ButtonAuswahl.Name = "ButtonAuswahl"
        Me.ButtonAuswahl.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonAuswahl.Size = New System.Drawing.Size(90, 22)
        Me.ButtonAuswahl.Text = "Auswählen"
        '
        'ButtonLieferadresseWaehlenUndStandardHinterlegen
        '
        Me.ButtonLieferadresseWaehlenUndStandardHinterlegen.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonLieferadresseWaehlenUndStandardHinterlegen.Image = CType(resources.GetObject("ButtonLieferadresseWaehlenUndStandardHinterlegen.Image"), System.Drawing.Image)
        Me.ButtonLieferadresseWaehlenUndStandardHinterlegen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ButtonLieferadresseWaehlenUndStandardHinterlegen.Name = "ButtonLieferadresseWaehlenUndStandardHinterlegen"
        Me.ButtonLieferadresseWaehlenUndStandardHinterlegen.Size = New System.Drawing.Size(390, 22)
        Me.ButtonLieferadresseWaehlenUndStandardHinterlegen.Text = "Lieferadresse auswählen und als Standard-Adresse hinterlegen"
        '
        'ListBoxAdresse
        '
        Me.ListBoxAdresse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBoxAdresse.FormattingEnabled = True
        Me.ListBoxAdresse.ItemHeight = 16
        Me.ListBoxAdresse.Location = New System.Drawing.Point(3, 28)
        Me.ListBoxAdresse.Name = "ListBoxAdresse"
        Me.ListBoxAdresse.Size = New System.Drawing.Size(257, 212)
        Me.ListBoxAdresse.TabIndex = 2
        '
        'PropertyGrid1
        '
        Me.PropertyGrid1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PropertyGrid1.HelpVisible = False
        Me.PropertyGrid1.Location = New System.Drawing.Point(266, 28)
        Me.PropertyGrid1.Name = "PropertyGrid1"
        Me.PropertyGrid1.Size = New System.Drawing.Size(463, 212)
        Me.PropertyGrid1.TabIndex = 3
        Me.PropertyGrid1.ToolbarVisible = False
        '
        'LieferanschriftWaehlen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(733, 269)
        Me.Controls.Add(Me.PropertyGrid1)
        Me.Controls.Add(Me.ListBoxAdresse)
        Me.Controls.Add(Me.ToolStrip2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "LieferanschriftWaehlen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LieferanschriftWaehlen"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents ListBoxAdresse As System.Windows.Forms.ListBox
    Friend WithEvents PropertyGrid1 As System.Windows.Forms.PropertyGrid
    Friend WithEvents ButtonAuswahl As System.Windows.Forms.ToolStripButton
    Friend WithEvents ButtonLieferadresseWaehlenUndStandardHinterlegen As System.Windows.Forms.ToolStripButton
End Class
