<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BHT300Artikelanzeige
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BHT300Artikelanzeige))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.Button_AddOrder = New System.Windows.Forms.ToolStripButton()
        Me.ButtonAddBestellvorschlag = New System.Windows.Forms.ToolStripButton()
        Me.ListViewArtikel = New System.Windows.Forms.ListView()
        Me.BindingSourceArtikel = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsLorvinixDB1 = New BelriLin.dsLorvinixDB()
        Me.ToolStrip1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        CType(Me.BindingSourceArtikel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsLorvinixDB1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(800, 50)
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
        Me.ToolStripButton1.Size = New System.Drawing.Size(36, 47)
        '
        'ToolStrip2
        '
        Me.ToolStrip2.AutoSize = False
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Button_AddOrder, Me.ButtonAddBestellvorschlag})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 450)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(800, 50)
        Me.ToolStrip2.TabIndex = 1
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'Button_AddOrder
        '
        Me.Button_AddOrder.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Button_AddOrder.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_AddOrder.Image = CType(resources.GetObject("Button_AddOrder.Image"), System.Drawing.Image)
        Me.Button_AddOrder.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button_AddOrder.Name = "Button_AddOrder"
        Me.Button_AddOrder.Size = New System.Drawing.Size(273, 47)
        Me.Button_AddOrder.Text = "Artikelliste zum Sammelkorb hinzufügen"
        '
        'ButtonAddBestellvorschlag
        '
        Me.ButtonAddBestellvorschlag.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ButtonAddBestellvorschlag.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAddBestellvorschlag.Image = CType(resources.GetObject("ButtonAddBestellvorschlag.Image"), System.Drawing.Image)
        Me.ButtonAddBestellvorschlag.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ButtonAddBestellvorschlag.Name = "ButtonAddBestellvorschlag"
        Me.ButtonAddBestellvorschlag.Size = New System.Drawing.Size(277, 47)
        Me.ButtonAddBestellvorschlag.Text = "Artikelliste als Bestellvorschlag speichern"
        '
        'ListViewArtikel
        '
        Me.ListViewArtikel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListViewArtikel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListViewArtikel.Location = New System.Drawing.Point(0, 50)
        Me.ListViewArtikel.Name = "ListViewArtikel"
        Me.ListViewArtikel.Size = New System.Drawing.Size(800, 400)
        Me.ListViewArtikel.TabIndex = 2
        Me.ListViewArtikel.UseCompatibleStateImageBehavior = False
        Me.ListViewArtikel.View = System.Windows.Forms.View.Details
        '
        'BindingSourceArtikel
        '
        Me.BindingSourceArtikel.DataMember = "Artikel"
        Me.BindingSourceArtikel.DataSource = Me.DsLorvinixDB1
        '
        'DsLorvinixDB1
        '
        Me.DsLorvinixDB1.DataSetName = "dsLorvinixDB"
        Me.DsLorvinixDB1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'BHT300Artikelanzeige
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 500)
        Me.Controls.Add(Me.ListViewArtikel)
        Me.Controls.Add(Me.ToolStrip2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "BHT300Artikelanzeige"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BHT300Artikelanzeige"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        CType(Me.BindingSourceArtikel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsLorvinixDB1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ListViewArtikel As System.Windows.Forms.ListView
    Friend WithEvents BindingSourceArtikel As System.Windows.Forms.BindingSource
    Friend WithEvents DsLorvinixDB1 As BelriLin.dsLorvinixDB
    Friend WithEvents ArtikelTableAdapter As BelriLin.dsLorvinixDBTableAdapters.ArtikelTableAdapter
    Friend WithEvents Button_AddOrder As System.Windows.Forms.ToolStripButton
    Friend WithEvents ButtonAddBestellvorschlag As System.Windows.Forms.ToolStripButton
End Class
