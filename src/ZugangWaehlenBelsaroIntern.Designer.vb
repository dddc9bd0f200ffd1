<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ZugangWaehlenBelsaroIntern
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ZugangWaehlenBelsaroIntern))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ButtonClose = New System.Windows.Forms.ToolStripButton
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.Button_Weiter = New System.Windows.Forms.ToolStripButton
        Me.TextBoxKundennummer = New System.Windows.Forms.TextBox
        Me.LabelHinweistext = New System.Windows.Forms.Label
        Me.TextBoxPasswort = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.ToolStrip1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ButtonClose, Me.ToolStripLabel1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(308, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ButtonClose
        '
        Me.ButtonClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ButtonClose.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ButtonClose.Image = CType(resources.GetObject("ButtonClose.Image"), System.Drawing.Image)
        Me.ButtonClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(23, 22)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(206, 22)
        Me.ToolStripLabel1.Text = "Bitte Kundennummer eingeben"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Button_Weiter})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 205)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(308, 25)
        Me.ToolStrip2.TabIndex = 2
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'Button_Weiter
        '
        Me.Button_Weiter.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Button_Weiter.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Weiter.Image = CType(resources.GetObject("Button_Weiter.Image"), System.Drawing.Image)
        Me.Button_Weiter.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button_Weiter.Name = "Button_Weiter"
        Me.Button_Weiter.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Button_Weiter.Size = New System.Drawing.Size(72, 22)
        Me.Button_Weiter.Text = "Weiter"
        '
        'TextBoxKundennummer
        '
        Me.TextBoxKundennummer.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxKundennummer.Location = New System.Drawing.Point(114, 41)
        Me.TextBoxKundennummer.Name = "TextBoxKundennummer"
        Me.TextBoxKundennummer.Size = New System.Drawing.Size(174, 26)
        Me.TextBoxKundennummer.TabIndex = 3
        '
        'LabelHinweistext
        '
        Me.LabelHinweistext.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelHinweistext.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHinweistext.Location = New System.Drawing.Point(12, 117)
        Me.LabelHinweistext.Name = "LabelHinweistext"
        Me.LabelHinweistext.Size = New System.Drawing.Size(284, 77)
        Me.LabelHinweistext.TabIndex = 4
        Me.LabelHinweistext.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBoxPasswort
        '
        Me.TextBoxPasswort.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxPasswort.Location = New System.Drawing.Point(114, 73)
        Me.TextBoxPasswort.Name = "TextBoxPasswort"
        Me.TextBoxPasswort.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBoxPasswort.Size = New System.Drawing.Size(174, 26)
        Me.TextBoxPasswort.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Kundennummer :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 81)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Passwort           :"
        '
        'ZugangWaehlenBelsaroIntern
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(308, 230)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBoxPasswort)
        Me.Controls.Add(Me.LabelHinweistext)
        Me.Controls.Add(Me.TextBoxKundennummer)
        Me.Controls.Add(Me.ToolStrip2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "ZugangWaehlenBelsaroIntern"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ZugangWaehlen"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents ButtonClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Button_Weiter As System.Windows.Forms.ToolStripButton
    Friend WithEvents TextBoxKundennummer As System.Windows.Forms.TextBox
    Friend WithEvents LabelHinweistext As System.Windows.Forms.Label
    Friend WithEvents TextBoxPasswort As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
