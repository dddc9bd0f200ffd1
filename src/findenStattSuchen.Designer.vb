<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class findenStattSuchen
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ListViewKatalogdateien = New System.Windows.Forms.ListView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.FlowLayoutPanelGruppen = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ListViewArtikel = New System.Windows.Forms.ListView()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Bausatzdateien"
        '
        'ListViewKatalogdateien
        '
        Me.ListViewKatalogdateien.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ListViewKatalogdateien.FullRowSelect = True
        Me.ListViewKatalogdateien.HideSelection = False
        Me.ListViewKatalogdateien.Location = New System.Drawing.Point(12, 28)
        Me.ListViewKatalogdateien.MultiSelect = False
        Me.ListViewKatalogdateien.Name = "ListViewKatalogdateien"
        Me.ListViewKatalogdateien.Size = New System.Drawing.Size(200, 560)
        Me.ListViewKatalogdateien.TabIndex = 1
        Me.ListViewKatalogdateien.UseCompatibleStateImageBehavior = False
        Me.ListViewKatalogdateien.View = System.Windows.Forms.View.Details
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(218, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Artikelgruppen"
        '
        'FlowLayoutPanelGruppen
        '
        Me.FlowLayoutPanelGruppen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlowLayoutPanelGruppen.AutoScroll = True
        Me.FlowLayoutPanelGruppen.BackColor = System.Drawing.Color.White
        Me.FlowLayoutPanelGruppen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanelGruppen.Location = New System.Drawing.Point(218, 28)
        Me.FlowLayoutPanelGruppen.Name = "FlowLayoutPanelGruppen"
        Me.FlowLayoutPanelGruppen.Size = New System.Drawing.Size(670, 330)
        Me.FlowLayoutPanelGruppen.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(218, 365)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(36, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Artikel"
        '
        'ListViewArtikel
        '
        Me.ListViewArtikel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListViewArtikel.FullRowSelect = True
        Me.ListViewArtikel.Location = New System.Drawing.Point(218, 384)
        Me.ListViewArtikel.Name = "ListViewArtikel"
        Me.ListViewArtikel.Size = New System.Drawing.Size(670, 204)
        Me.ListViewArtikel.TabIndex = 5
        Me.ListViewArtikel.UseCompatibleStateImageBehavior = False
        Me.ListViewArtikel.View = System.Windows.Forms.View.Details
        '
        'findenStattSuchen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 600)
        Me.Controls.Add(Me.ListViewArtikel)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.FlowLayoutPanelGruppen)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ListViewKatalogdateien)
        Me.Controls.Add(Me.Label2)
        Me.Name = "findenStattSuchen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Finden statt suchen"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ListViewKatalogdateien As System.Windows.Forms.ListView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents FlowLayoutPanelGruppen As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ListViewArtikel As System.Windows.Forms.ListView
End Class
