<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BausaetzeAnzeigen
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BausaetzeAnzeigen))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ListViewBausatzdateien = New System.Windows.Forms.ListView()
        Me.PictureBoxGruppenbild = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TreeViewArtikelGruppen = New System.Windows.Forms.TreeView()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.ButtonSammelkorbUebernehmen = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ListViewBausatzArtikel = New System.Windows.Forms.ListView()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ListViewMetaDaten = New System.Windows.Forms.ListView()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButtonBausaetzeAktualisieren = New System.Windows.Forms.ToolStripButton()
        Me.ButtonBausatzauswahl = New System.Windows.Forms.ToolStripButton()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        CType(Me.PictureBoxGruppenbild, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 53)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer3)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(986, 445)
        Me.SplitContainer1.SplitterDistance = 550
        Me.SplitContainer1.TabIndex = 0
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label2)
        Me.SplitContainer3.Panel1.Controls.Add(Me.ListViewBausatzdateien)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.PictureBoxGruppenbild)
        Me.SplitContainer3.Panel2.Controls.Add(Me.Label1)
        Me.SplitContainer3.Panel2.Controls.Add(Me.TreeViewArtikelGruppen)
        Me.SplitContainer3.Size = New System.Drawing.Size(550, 445)
        Me.SplitContainer3.SplitterDistance = 273
        Me.SplitContainer3.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Bausatzdateien"
        '
        'ListViewBausatzdateien
        '
        Me.ListViewBausatzdateien.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ListViewBausatzdateien.Location = New System.Drawing.Point(3, 20)
        Me.ListViewBausatzdateien.Name = "ListViewBausatzdateien"
        Me.ListViewBausatzdateien.Size = New System.Drawing.Size(267, 422)
        Me.ListViewBausatzdateien.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.ListViewBausatzdateien.TabIndex = 0
        Me.ListViewBausatzdateien.UseCompatibleStateImageBehavior = False
        Me.ListViewBausatzdateien.View = System.Windows.Forms.View.Details
        '
        'PictureBoxGruppenbild
        '
        Me.PictureBoxGruppenbild.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBoxGruppenbild.Location = New System.Drawing.Point(3, 342)
        Me.PictureBoxGruppenbild.Name = "PictureBoxGruppenbild"
        Me.PictureBoxGruppenbild.Size = New System.Drawing.Size(258, 100)
        Me.PictureBoxGruppenbild.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxGruppenbild.TabIndex = 2
        Me.PictureBoxGruppenbild.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(4, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Artikelgruppen"
        '
        'TreeViewArtikelGruppen
        '
        Me.TreeViewArtikelGruppen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TreeViewArtikelGruppen.Location = New System.Drawing.Point(3, 20)
        Me.TreeViewArtikelGruppen.Name = "TreeViewArtikelGruppen"
        Me.TreeViewArtikelGruppen.ShowPlusMinus = False
        Me.TreeViewArtikelGruppen.Size = New System.Drawing.Size(267, 316)
        Me.TreeViewArtikelGruppen.TabIndex = 0
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.ButtonSammelkorbUebernehmen)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label3)
        Me.SplitContainer2.Panel1.Controls.Add(Me.ListViewBausatzArtikel)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label4)
        Me.SplitContainer2.Panel2.Controls.Add(Me.ListViewMetaDaten)
        Me.SplitContainer2.Size = New System.Drawing.Size(432, 445)
        Me.SplitContainer2.SplitterDistance = 319
        Me.SplitContainer2.TabIndex = 0
        '
        'ButtonSammelkorbUebernehmen
        '
        Me.ButtonSammelkorbUebernehmen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSammelkorbUebernehmen.Location = New System.Drawing.Point(3, 280)
        Me.ButtonSammelkorbUebernehmen.Name = "ButtonSammelkorbUebernehmen"
        Me.ButtonSammelkorbUebernehmen.Size = New System.Drawing.Size(429, 36)
        Me.ButtonSammelkorbUebernehmen.TabIndex = 6
        Me.ButtonSammelkorbUebernehmen.Text = "Alle ausgewählte Artikel in Sammelkorb übernehmen"
        Me.ButtonSammelkorbUebernehmen.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(3, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Artikel"
        '
        'ListViewBausatzArtikel
        '
        Me.ListViewBausatzArtikel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ListViewBausatzArtikel.CheckBoxes = True
        Me.ListViewBausatzArtikel.Location = New System.Drawing.Point(3, 20)
        Me.ListViewBausatzArtikel.Name = "ListViewBausatzArtikel"
        Me.ListViewBausatzArtikel.Size = New System.Drawing.Size(429, 254)
        Me.ListViewBausatzArtikel.TabIndex = 0
        Me.ListViewBausatzArtikel.UseCompatibleStateImageBehavior = False
        Me.ListViewBausatzArtikel.View = System.Windows.Forms.View.Details
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(3, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(67, 13)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Metadaten"
        '
        'ListViewMetaDaten
        '
        Me.ListViewMetaDaten.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ListViewMetaDaten.Location = New System.Drawing.Point(3, 19)
        Me.ListViewMetaDaten.Name = "ListViewMetaDaten"
        Me.ListViewMetaDaten.Size = New System.Drawing.Size(435, 100)
        Me.ListViewMetaDaten.TabIndex = 0
        Me.ListViewMetaDaten.UseCompatibleStateImageBehavior = False
        Me.ListViewMetaDaten.View = System.Windows.Forms.View.Details
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonBausaetzeAktualisieren, Me.ButtonBausatzauswahl})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(986, 50)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButtonBausaetzeAktualisieren
        '
        Me.ToolStripButtonBausaetzeAktualisieren.Image = CType(resources.GetObject("ToolStripButtonBausaetzeAktualisieren.Image"), System.Drawing.Image)
        Me.ToolStripButtonBausaetzeAktualisieren.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonBausaetzeAktualisieren.Name = "ToolStripButtonBausaetzeAktualisieren"
        Me.ToolStripButtonBausaetzeAktualisieren.Size = New System.Drawing.Size(158, 47)
        Me.ToolStripButtonBausaetzeAktualisieren.Text = "Bausätze aktualisieren"
        '
        'ButtonBausatzauswahl
        '
        Me.ButtonBausatzauswahl.Image = CType(resources.GetObject("ButtonBausatzauswahl.Image"), System.Drawing.Image)
        Me.ButtonBausatzauswahl.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ButtonBausatzauswahl.Name = "ButtonBausatzauswahl"
        Me.ButtonBausatzauswahl.Size = New System.Drawing.Size(148, 47)
        Me.ButtonBausatzauswahl.Text = "Bausätze auswählen"
        '
        'BausaetzeAnzeigen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(986, 498)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "BausaetzeAnzeigen"
        Me.Text = "lorvinix Bausatzfinder"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel1.PerformLayout()
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.Panel2.PerformLayout()
        Me.SplitContainer3.ResumeLayout(False)
        CType(Me.PictureBoxGruppenbild, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.PerformLayout()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.Panel2.PerformLayout()
        Me.SplitContainer2.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents ListViewBausatzdateien As System.Windows.Forms.ListView
    Friend WithEvents TreeViewArtikelGruppen As System.Windows.Forms.TreeView
    Friend WithEvents ListViewBausatzArtikel As System.Windows.Forms.ListView
    Friend WithEvents ListViewMetaDaten As System.Windows.Forms.ListView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButtonBausaetzeAktualisieren As System.Windows.Forms.ToolStripButton
    Friend WithEvents PictureBoxGruppenbild As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonBausatzauswahl As System.Windows.Forms.ToolStripButton
    Friend WithEvents ButtonSammelkorbUebernehmen As System.Windows.Forms.Button
End Class
