<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BHT300Einstellungen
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BHT300Einstellungen))
        Me.ListBoxComPort = New System.Windows.Forms.ListBox
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.Button_Save = New System.Windows.Forms.ToolStripButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.CheckBoxVpeScan = New System.Windows.Forms.CheckBox
        Me.CheckBoxScannersystemAnAus = New System.Windows.Forms.CheckBox
        Me.ToolStrip2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListBoxComPort
        '
        Me.ListBoxComPort.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBoxComPort.FormattingEnabled = True
        Me.ListBoxComPort.ItemHeight = 16
        Me.ListBoxComPort.Location = New System.Drawing.Point(6, 19)
        Me.ListBoxComPort.Name = "ListBoxComPort"
        Me.ListBoxComPort.Size = New System.Drawing.Size(127, 132)
        Me.ListBoxComPort.TabIndex = 1
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(486, 25)
        Me.ToolStrip1.TabIndex = 2
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Button_Save})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 192)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(486, 25)
        Me.ToolStrip2.TabIndex = 3
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'Button_Save
        '
        Me.Button_Save.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Button_Save.Image = CType(resources.GetObject("Button_Save.Image"), System.Drawing.Image)
        Me.Button_Save.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button_Save.Name = "Button_Save"
        Me.Button_Save.Size = New System.Drawing.Size(74, 22)
        Me.Button_Save.Text = "Speichern"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ListBoxComPort)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 28)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(139, 158)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Comport wählen"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CheckBoxScannersystemAnAus)
        Me.GroupBox2.Controls.Add(Me.CheckBoxVpeScan)
        Me.GroupBox2.Location = New System.Drawing.Point(157, 28)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(317, 158)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Weitere Einstellungen"
        '
        'CheckBoxVpeScan
        '
        Me.CheckBoxVpeScan.AutoSize = True
        Me.CheckBoxVpeScan.Location = New System.Drawing.Point(6, 42)
        Me.CheckBoxVpeScan.Name = "CheckBoxVpeScan"
        Me.CheckBoxVpeScan.Size = New System.Drawing.Size(258, 17)
        Me.CheckBoxVpeScan.TabIndex = 0
        Me.CheckBoxVpeScan.Text = "Scanmenge mit Verpackungseinheit multiplizieren"
        Me.CheckBoxVpeScan.UseVisualStyleBackColor = True
        '
        'CheckBoxScannersystemAnAus
        '
        Me.CheckBoxScannersystemAnAus.AutoSize = True
        Me.CheckBoxScannersystemAnAus.Location = New System.Drawing.Point(6, 19)
        Me.CheckBoxScannersystemAnAus.Name = "CheckBoxScannersystemAnAus"
        Me.CheckBoxScannersystemAnAus.Size = New System.Drawing.Size(135, 17)
        Me.CheckBoxScannersystemAnAus.TabIndex = 1
        Me.CheckBoxScannersystemAnAus.Text = "Scannersystem an/aus"
        Me.CheckBoxScannersystemAnAus.UseVisualStyleBackColor = True
        '
        'BHT300Einstellungen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(486, 217)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ToolStrip2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "BHT300Einstellungen"
        Me.Text = "BHT300Einstellungen"
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ListBoxComPort As System.Windows.Forms.ListBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents Button_Save As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxVpeScan As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxScannersystemAnAus As System.Windows.Forms.CheckBox
End Class
