<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BestellungenVerwalten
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BestellungenVerwalten))
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ListViewBestellAuswahl = New System.Windows.Forms.ListView()
        Me.ContextMenuStripPositionen = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.JuhuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DataGridViewPositionen = New System.Windows.Forms.DataGridView()
        Me.ToolStrip2.SuspendLayout()
        Me.ContextMenuStripPositionen.SuspendLayout()
        CType(Me.DataGridViewPositionen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton2})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 556)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(850, 25)
        Me.ToolStrip2.TabIndex = 1
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(182, 22)
        Me.ToolStripButton1.Text = "Auftrag in Sammelkorb laden"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(159, 22)
        Me.ToolStripButton2.Text = "Auftrag aus Liste löschen"
        '
        'ListViewBestellAuswahl
        '
        Me.ListViewBestellAuswahl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListViewBestellAuswahl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListViewBestellAuswahl.Location = New System.Drawing.Point(0, 25)
        Me.ListViewBestellAuswahl.MultiSelect = False
        Me.ListViewBestellAuswahl.Name = "ListViewBestellAuswahl"
        Me.ListViewBestellAuswahl.Size = New System.Drawing.Size(850, 280)
        Me.ListViewBestellAuswahl.TabIndex = 2
        Me.ListViewBestellAuswahl.UseCompatibleStateImageBehavior = False
        Me.ListViewBestellAuswahl.View = System.Windows.Forms.View.Details
        '
        'ContextMenuStripPositionen
        '
        Me.ContextMenuStripPositionen.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.JuhuToolStripMenuItem})
        Me.ContextMenuStripPositionen.Name = "ContextMenuStrip1"
        Me.ContextMenuStripPositionen.Size = New System.Drawing.Size(195, 26)
        '
        'JuhuToolStripMenuItem
        '
        Me.JuhuToolStripMenuItem.Name = "JuhuToolStripMenuItem"
        Me.JuhuToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.JuhuToolStripMenuItem.Text = "Bemerkung bearbeiten"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Aufträge"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 308)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Positionen"
        '
        'DataGridViewPositionen
        '
        Me.DataGridViewPositionen.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewPositionen.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DataGridViewPositionen.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewPositionen.Enabled = False
        Me.DataGridViewPositionen.Location = New System.Drawing.Point(0, 324)
        Me.DataGridViewPositionen.Name = "DataGridViewPositionen"
        Me.DataGridViewPositionen.Size = New System.Drawing.Size(850, 229)
        Me.DataGridViewPositionen.TabIndex = 8
        '
        'BestellungenVerwalten
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(850, 581)
        Me.Controls.Add(Me.DataGridViewPositionen)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ListViewBestellAuswahl)
        Me.Controls.Add(Me.ToolStrip2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "BestellungenVerwalten"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bestellungen verwalten"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ContextMenuStripPositionen.ResumeLayout(False)
        CType(Me.DataGridViewPositionen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents ListViewBestellAuswahl As System.Windows.Forms.ListView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ContextMenuStripPositionen As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents JuhuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataGridViewPositionen As System.Windows.Forms.DataGridView
End Class
