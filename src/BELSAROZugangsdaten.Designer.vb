<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BELSAROZugangsdaten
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BELSAROZugangsdaten))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.Button_Close = New System.Windows.Forms.ToolStripButton
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TextBoxBenutzername = New System.Windows.Forms.TextBox
        Me.TextBoxPasswort = New System.Windows.Forms.TextBox
        Me.TextBoxKundennummer = New System.Windows.Forms.TextBox
        Me.CheckBoxPasswortanzeige = New System.Windows.Forms.CheckBox
        Me.ListViewZugaenge = New System.Windows.Forms.ListView
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.TextBoxPasswortRolle00 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextBoxName = New System.Windows.Forms.TextBox
        Me.ButtonHinzufuegen = New System.Windows.Forms.Button
        Me.LinkLabelDelete = New System.Windows.Forms.LinkLabel
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Button_Close, Me.ToolStripLabel1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(580, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'Button_Close
        '
        Me.Button_Close.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Button_Close.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Button_Close.Image = CType(resources.GetObject("Button_Close.Image"), System.Drawing.Image)
        Me.Button_Close.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button_Close.Name = "Button_Close"
        Me.Button_Close.Size = New System.Drawing.Size(23, 22)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(158, 22)
        Me.ToolStripLabel1.Text = "   BELSARO Zugangsverwaltung"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 323)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(580, 25)
        Me.ToolStrip2.TabIndex = 1
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(115, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "BELSARO24 Benutzername:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(264, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(131, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "BELSARO24 Benutzerpasswort:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(264, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(109, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "BELSARO Kundennummer:"
        '
        'TextBoxBenutzername
        '
        Me.TextBoxBenutzername.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxBenutzername.Location = New System.Drawing.Point(127, 47)
        Me.TextBoxBenutzername.Name = "TextBoxBenutzername"
        Me.TextBoxBenutzername.Size = New System.Drawing.Size(129, 22)
        Me.TextBoxBenutzername.TabIndex = 110
        '
        'TextBoxPasswort
        '
        Me.TextBoxPasswort.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxPasswort.Location = New System.Drawing.Point(401, 47)
        Me.TextBoxPasswort.Name = "TextBoxPasswort"
        Me.TextBoxPasswort.Size = New System.Drawing.Size(129, 22)
        Me.TextBoxPasswort.TabIndex = 130
        '
        'TextBoxKundennummer
        '
        Me.TextBoxKundennummer.Enabled = False
        Me.TextBoxKundennummer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxKundennummer.Location = New System.Drawing.Point(401, 19)
        Me.TextBoxKundennummer.Name = "TextBoxKundennummer"
        Me.TextBoxKundennummer.Size = New System.Drawing.Size(129, 22)
        Me.TextBoxKundennummer.TabIndex = 120
        '
        'CheckBoxPasswortanzeige
        '
        Me.CheckBoxPasswortanzeige.AutoSize = True
        Me.CheckBoxPasswortanzeige.Location = New System.Drawing.Point(536, 52)
        Me.CheckBoxPasswortanzeige.Name = "CheckBoxPasswortanzeige"
        Me.CheckBoxPasswortanzeige.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxPasswortanzeige.TabIndex = 140
        Me.CheckBoxPasswortanzeige.UseVisualStyleBackColor = True
        '
        'ListViewZugaenge
        '
        Me.ListViewZugaenge.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListViewZugaenge.Location = New System.Drawing.Point(12, 28)
        Me.ListViewZugaenge.Name = "ListViewZugaenge"
        Me.ListViewZugaenge.Size = New System.Drawing.Size(558, 133)
        Me.ListViewZugaenge.TabIndex = 160
        Me.ListViewZugaenge.UseCompatibleStateImageBehavior = False
        Me.ListViewZugaenge.View = System.Windows.Forms.View.Details
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.TextBoxPasswortRolle00)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.TextBoxName)
        Me.GroupBox1.Controls.Add(Me.ButtonHinzufuegen)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.CheckBoxPasswortanzeige)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.TextBoxKundennummer)
        Me.GroupBox1.Controls.Add(Me.TextBoxBenutzername)
        Me.GroupBox1.Controls.Add(Me.TextBoxPasswort)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 189)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(558, 116)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Zugang hinzufügen"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 78)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(95, 13)
        Me.Label5.TabIndex = 152
        Me.Label5.Text = "Passwort Rolle 00:"
        '
        'TextBoxPasswortRolle00
        '
        Me.TextBoxPasswortRolle00.Location = New System.Drawing.Point(127, 75)
        Me.TextBoxPasswortRolle00.Name = "TextBoxPasswortRolle00"
        Me.TextBoxPasswortRolle00.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBoxPasswortRolle00.Size = New System.Drawing.Size(129, 20)
        Me.TextBoxPasswortRolle00.TabIndex = 151
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(38, 13)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Name:"
        '
        'TextBoxName
        '
        Me.TextBoxName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxName.Location = New System.Drawing.Point(127, 19)
        Me.TextBoxName.Name = "TextBoxName"
        Me.TextBoxName.Size = New System.Drawing.Size(129, 22)
        Me.TextBoxName.TabIndex = 100
        '
        'ButtonHinzufuegen
        '
        Me.ButtonHinzufuegen.Location = New System.Drawing.Point(401, 86)
        Me.ButtonHinzufuegen.Name = "ButtonHinzufuegen"
        Me.ButtonHinzufuegen.Size = New System.Drawing.Size(129, 23)
        Me.ButtonHinzufuegen.TabIndex = 150
        Me.ButtonHinzufuegen.Text = "Hinzufügen"
        Me.ButtonHinzufuegen.UseVisualStyleBackColor = True
        '
        'LinkLabelDelete
        '
        Me.LinkLabelDelete.Location = New System.Drawing.Point(261, 164)
        Me.LinkLabelDelete.Name = "LinkLabelDelete"
        Me.LinkLabelDelete.Size = New System.Drawing.Size(307, 16)
        Me.LinkLabelDelete.TabIndex = 11
        Me.LinkLabelDelete.TabStop = True
        Me.LinkLabelDelete.Text = "markierten Zugang löschen"
        Me.LinkLabelDelete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BELSAROZugangsdaten
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(580, 348)
        Me.Controls.Add(Me.LinkLabelDelete)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ListViewZugaenge)
        Me.Controls.Add(Me.ToolStrip2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "BELSAROZugangsdaten"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BELSAROZugangsdaten"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxBenutzername As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxPasswort As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxKundennummer As System.Windows.Forms.TextBox
    Friend WithEvents Button_Close As System.Windows.Forms.ToolStripButton
    Friend WithEvents CheckBoxPasswortanzeige As System.Windows.Forms.CheckBox
    Friend WithEvents ListViewZugaenge As System.Windows.Forms.ListView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonHinzufuegen As System.Windows.Forms.Button
    Friend WithEvents LinkLabelDelete As System.Windows.Forms.LinkLabel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBoxName As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBoxPasswortRolle00 As System.Windows.Forms.TextBox
End Class
