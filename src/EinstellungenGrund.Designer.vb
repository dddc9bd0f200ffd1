<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EinstellungenGrund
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EinstellungenGrund))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.Button_Weiter = New System.Windows.Forms.ToolStripButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ButtonPfadEinstellen = New System.Windows.Forms.Button
        Me.TextBoxPfad = New System.Windows.Forms.TextBox
        Me.CheckBoxFirmenlogoAnAus = New System.Windows.Forms.CheckBox
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.PictureBoxLogo = New System.Windows.Forms.PictureBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.CheckBoxStandardProxyUebernehmen = New System.Windows.Forms.CheckBox
        Me.GroupBoxBenutzerdaten = New System.Windows.Forms.GroupBox
        Me.TextBoxUsername = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.TextBoxUserpass = New System.Windows.Forms.TextBox
        Me.TextBoxDomaen = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.GroupBoxProxyEinstellungen = New System.Windows.Forms.GroupBox
        Me.TextBoxProxyPort = New System.Windows.Forms.TextBox
        Me.TextBoxProxyAdresse = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.CheckBoxBenutzerAnAus = New System.Windows.Forms.CheckBox
        Me.CheckBoxProxyAnAus = New System.Windows.Forms.CheckBox
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        Me.PictureBoxDeutsch = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBoxNiederlaendisch = New System.Windows.Forms.PictureBox
        Me.PictureBoxItalienisch = New System.Windows.Forms.PictureBox
        Me.PictureBoxTschechisch = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.GroupBoxWeitereEinstellungen = New System.Windows.Forms.GroupBox
        Me.CheckBoxLagerauftragPositionstext = New System.Windows.Forms.CheckBox
        Me.CheckBoxFertigungsauftragPositionstext = New System.Windows.Forms.CheckBox
        Me.CheckBoxVersion1Modus = New System.Windows.Forms.CheckBox
        Me.CheckBoxRichtmengeSammelkorb = New System.Windows.Forms.CheckBox
        Me.ComboBoxExportEinstellung = New System.Windows.Forms.ComboBox
        Me.ButtonExportPfadWaehlen = New System.Windows.Forms.Button
        Me.TextBoxPfadFuerExport = New System.Windows.Forms.TextBox
        Me.CheckBoxArtikelzusatzinfosLaden = New System.Windows.Forms.CheckBox
        Me.CheckBoxExportfunktion = New System.Windows.Forms.CheckBox
        Me.textBoxFesterKommissionstext = New System.Windows.Forms.TextBox
        Me.CheckBoxFesterKommissionstext = New System.Windows.Forms.CheckBox
        Me.CheckBoxWunschliefertermindrucken = New System.Windows.Forms.CheckBox
        Me.CheckBoxPseudoartikelZulassen = New System.Windows.Forms.CheckBox
        Me.FolderBrowserDialog2 = New System.Windows.Forms.FolderBrowserDialog
        Me.ToolStrip1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBoxLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBoxBenutzerdaten.SuspendLayout()
        Me.GroupBoxProxyEinstellungen.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        CType(Me.PictureBoxDeutsch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxNiederlaendisch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxItalienisch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxTschechisch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxWeitereEinstellungen.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(750, 25)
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
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Button_Weiter})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 452)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(750, 25)
        Me.ToolStrip2.TabIndex = 1
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'Button_Weiter
        '
        Me.Button_Weiter.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Button_Weiter.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Weiter.Image = CType(resources.GetObject("Button_Weiter.Image"), System.Drawing.Image)
        Me.Button_Weiter.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button_Weiter.Name = "Button_Weiter"
        Me.Button_Weiter.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Button_Weiter.Size = New System.Drawing.Size(85, 22)
        Me.Button_Weiter.Text = "Speichern"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.ButtonPfadEinstellen)
        Me.GroupBox1.Controls.Add(Me.TextBoxPfad)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 28)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(352, 79)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Pfad Einstellungen"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Hauptpfad"
        '
        'ButtonPfadEinstellen
        '
        Me.ButtonPfadEinstellen.Location = New System.Drawing.Point(315, 40)
        Me.ButtonPfadEinstellen.Name = "ButtonPfadEinstellen"
        Me.ButtonPfadEinstellen.Size = New System.Drawing.Size(29, 22)
        Me.ButtonPfadEinstellen.TabIndex = 1
        Me.ButtonPfadEinstellen.Text = "..."
        Me.ButtonPfadEinstellen.UseVisualStyleBackColor = True
        '
        'TextBoxPfad
        '
        Me.TextBoxPfad.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxPfad.Location = New System.Drawing.Point(6, 40)
        Me.TextBoxPfad.Name = "TextBoxPfad"
        Me.TextBoxPfad.Size = New System.Drawing.Size(303, 22)
        Me.TextBoxPfad.TabIndex = 0
        '
        'CheckBoxFirmenlogoAnAus
        '
        Me.CheckBoxFirmenlogoAnAus.AutoSize = True
        Me.CheckBoxFirmenlogoAnAus.Location = New System.Drawing.Point(257, 102)
        Me.CheckBoxFirmenlogoAnAus.Name = "CheckBoxFirmenlogoAnAus"
        Me.CheckBoxFirmenlogoAnAus.Size = New System.Drawing.Size(87, 17)
        Me.CheckBoxFirmenlogoAnAus.TabIndex = 6
        Me.CheckBoxFirmenlogoAnAus.Text = "Logo an/aus"
        Me.CheckBoxFirmenlogoAnAus.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Button1)
        Me.GroupBox2.Controls.Add(Me.PictureBoxLogo)
        Me.GroupBox2.Controls.Add(Me.CheckBoxFirmenlogoAnAus)
        Me.GroupBox2.Location = New System.Drawing.Point(4, 113)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(352, 154)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Logo Einstellungen"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(257, 125)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(87, 23)
        Me.Button1.TabIndex = 8
        Me.Button1.Text = "Logo wählen"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'PictureBoxLogo
        '
        Me.PictureBoxLogo.Location = New System.Drawing.Point(6, 19)
        Me.PictureBoxLogo.Name = "PictureBoxLogo"
        Me.PictureBoxLogo.Size = New System.Drawing.Size(227, 129)
        Me.PictureBoxLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxLogo.TabIndex = 7
        Me.PictureBoxLogo.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CheckBoxStandardProxyUebernehmen)
        Me.GroupBox3.Controls.Add(Me.GroupBoxBenutzerdaten)
        Me.GroupBox3.Controls.Add(Me.GroupBoxProxyEinstellungen)
        Me.GroupBox3.Controls.Add(Me.CheckBoxBenutzerAnAus)
        Me.GroupBox3.Controls.Add(Me.CheckBoxProxyAnAus)
        Me.GroupBox3.Location = New System.Drawing.Point(362, 28)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(383, 239)
        Me.GroupBox3.TabIndex = 8
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Proxy"
        '
        'CheckBoxStandardProxyUebernehmen
        '
        Me.CheckBoxStandardProxyUebernehmen.AutoSize = True
        Me.CheckBoxStandardProxyUebernehmen.Location = New System.Drawing.Point(119, 20)
        Me.CheckBoxStandardProxyUebernehmen.Name = "CheckBoxStandardProxyUebernehmen"
        Me.CheckBoxStandardProxyUebernehmen.Size = New System.Drawing.Size(251, 17)
        Me.CheckBoxStandardProxyUebernehmen.TabIndex = 12
        Me.CheckBoxStandardProxyUebernehmen.Text = "Einstellungen aus Internet Explorer übernehmen"
        Me.CheckBoxStandardProxyUebernehmen.UseVisualStyleBackColor = True
        '
        'GroupBoxBenutzerdaten
        '
        Me.GroupBoxBenutzerdaten.Controls.Add(Me.TextBoxUsername)
        Me.GroupBoxBenutzerdaten.Controls.Add(Me.Label4)
        Me.GroupBoxBenutzerdaten.Controls.Add(Me.Label6)
        Me.GroupBoxBenutzerdaten.Controls.Add(Me.TextBoxUserpass)
        Me.GroupBoxBenutzerdaten.Controls.Add(Me.TextBoxDomaen)
        Me.GroupBoxBenutzerdaten.Controls.Add(Me.Label5)
        Me.GroupBoxBenutzerdaten.Location = New System.Drawing.Point(6, 133)
        Me.GroupBoxBenutzerdaten.Name = "GroupBoxBenutzerdaten"
        Me.GroupBoxBenutzerdaten.Size = New System.Drawing.Size(370, 100)
        Me.GroupBoxBenutzerdaten.TabIndex = 11
        Me.GroupBoxBenutzerdaten.TabStop = False
        Me.GroupBoxBenutzerdaten.Text = "Benutzerdaten"
        '
        'TextBoxUsername
        '
        Me.TextBoxUsername.Location = New System.Drawing.Point(89, 19)
        Me.TextBoxUsername.Name = "TextBoxUsername"
        Me.TextBoxUsername.Size = New System.Drawing.Size(155, 20)
        Me.TextBoxUsername.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(73, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Benutername:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 74)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(44, 13)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Domän:"
        '
        'TextBoxUserpass
        '
        Me.TextBoxUserpass.Location = New System.Drawing.Point(89, 45)
        Me.TextBoxUserpass.Name = "TextBoxUserpass"
        Me.TextBoxUserpass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBoxUserpass.Size = New System.Drawing.Size(155, 20)
        Me.TextBoxUserpass.TabIndex = 5
        '
        'TextBoxDomaen
        '
        Me.TextBoxDomaen.Location = New System.Drawing.Point(89, 71)
        Me.TextBoxDomaen.Name = "TextBoxDomaen"
        Me.TextBoxDomaen.Size = New System.Drawing.Size(155, 20)
        Me.TextBoxDomaen.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Passwort:"
        '
        'GroupBoxProxyEinstellungen
        '
        Me.GroupBoxProxyEinstellungen.Controls.Add(Me.TextBoxProxyPort)
        Me.GroupBoxProxyEinstellungen.Controls.Add(Me.TextBoxProxyAdresse)
        Me.GroupBoxProxyEinstellungen.Controls.Add(Me.Label3)
        Me.GroupBoxProxyEinstellungen.Controls.Add(Me.Label2)
        Me.GroupBoxProxyEinstellungen.Location = New System.Drawing.Point(6, 43)
        Me.GroupBoxProxyEinstellungen.Name = "GroupBoxProxyEinstellungen"
        Me.GroupBoxProxyEinstellungen.Size = New System.Drawing.Size(370, 53)
        Me.GroupBoxProxyEinstellungen.TabIndex = 1
        Me.GroupBoxProxyEinstellungen.TabStop = False
        Me.GroupBoxProxyEinstellungen.Text = "Einstellungen"
        '
        'TextBoxProxyPort
        '
        Me.TextBoxProxyPort.Location = New System.Drawing.Point(303, 20)
        Me.TextBoxProxyPort.Name = "TextBoxProxyPort"
        Me.TextBoxProxyPort.Size = New System.Drawing.Size(61, 20)
        Me.TextBoxProxyPort.TabIndex = 3
        '
        'TextBoxProxyAdresse
        '
        Me.TextBoxProxyAdresse.Location = New System.Drawing.Point(89, 20)
        Me.TextBoxProxyAdresse.Name = "TextBoxProxyAdresse"
        Me.TextBoxProxyAdresse.Size = New System.Drawing.Size(155, 20)
        Me.TextBoxProxyAdresse.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(268, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Port:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Proxy Adresse:"
        '
        'CheckBoxBenutzerAnAus
        '
        Me.CheckBoxBenutzerAnAus.AutoSize = True
        Me.CheckBoxBenutzerAnAus.Location = New System.Drawing.Point(6, 110)
        Me.CheckBoxBenutzerAnAus.Name = "CheckBoxBenutzerAnAus"
        Me.CheckBoxBenutzerAnAus.Size = New System.Drawing.Size(107, 17)
        Me.CheckBoxBenutzerAnAus.TabIndex = 10
        Me.CheckBoxBenutzerAnAus.Text = "Benutzer An/Aus"
        Me.CheckBoxBenutzerAnAus.UseVisualStyleBackColor = True
        '
        'CheckBoxProxyAnAus
        '
        Me.CheckBoxProxyAnAus.AutoSize = True
        Me.CheckBoxProxyAnAus.Location = New System.Drawing.Point(6, 20)
        Me.CheckBoxProxyAnAus.Name = "CheckBoxProxyAnAus"
        Me.CheckBoxProxyAnAus.Size = New System.Drawing.Size(91, 17)
        Me.CheckBoxProxyAnAus.TabIndex = 0
        Me.CheckBoxProxyAnAus.Text = "Proxy An/Aus"
        Me.CheckBoxProxyAnAus.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlowLayoutPanel1.Controls.Add(Me.PictureBoxDeutsch)
        Me.FlowLayoutPanel1.Controls.Add(Me.PictureBox1)
        Me.FlowLayoutPanel1.Controls.Add(Me.PictureBox2)
        Me.FlowLayoutPanel1.Controls.Add(Me.PictureBox3)
        Me.FlowLayoutPanel1.Controls.Add(Me.PictureBoxNiederlaendisch)
        Me.FlowLayoutPanel1.Controls.Add(Me.PictureBoxItalienisch)
        Me.FlowLayoutPanel1.Controls.Add(Me.PictureBoxTschechisch)
        Me.FlowLayoutPanel1.Controls.Add(Me.PictureBox4)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(4, 383)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(741, 66)
        Me.FlowLayoutPanel1.TabIndex = 9
        '
        'PictureBoxDeutsch
        '
        Me.PictureBoxDeutsch.Image = CType(resources.GetObject("PictureBoxDeutsch.Image"), System.Drawing.Image)
        Me.PictureBoxDeutsch.Location = New System.Drawing.Point(3, 3)
        Me.PictureBoxDeutsch.Name = "PictureBoxDeutsch"
        Me.PictureBoxDeutsch.Size = New System.Drawing.Size(50, 30)
        Me.PictureBoxDeutsch.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxDeutsch.TabIndex = 0
        Me.PictureBoxDeutsch.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(59, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(50, 30)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(115, 3)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(50, 30)
        Me.PictureBox2.TabIndex = 2
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(171, 3)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(50, 30)
        Me.PictureBox3.TabIndex = 3
        Me.PictureBox3.TabStop = False
        '
        'PictureBoxNiederlaendisch
        '
        Me.PictureBoxNiederlaendisch.Image = CType(resources.GetObject("PictureBoxNiederlaendisch.Image"), System.Drawing.Image)
        Me.PictureBoxNiederlaendisch.Location = New System.Drawing.Point(227, 3)
        Me.PictureBoxNiederlaendisch.Name = "PictureBoxNiederlaendisch"
        Me.PictureBoxNiederlaendisch.Size = New System.Drawing.Size(50, 30)
        Me.PictureBoxNiederlaendisch.TabIndex = 4
        Me.PictureBoxNiederlaendisch.TabStop = False
        '
        'PictureBoxItalienisch
        '
        Me.PictureBoxItalienisch.Image = CType(resources.GetObject("PictureBoxItalienisch.Image"), System.Drawing.Image)
        Me.PictureBoxItalienisch.Location = New System.Drawing.Point(283, 3)
        Me.PictureBoxItalienisch.Name = "PictureBoxItalienisch"
        Me.PictureBoxItalienisch.Size = New System.Drawing.Size(50, 30)
        Me.PictureBoxItalienisch.TabIndex = 5
        Me.PictureBoxItalienisch.TabStop = False
        '
        'PictureBoxTschechisch
        '
        Me.PictureBoxTschechisch.Image = CType(resources.GetObject("PictureBoxTschechisch.Image"), System.Drawing.Image)
        Me.PictureBoxTschechisch.Location = New System.Drawing.Point(339, 3)
        Me.PictureBoxTschechisch.Name = "PictureBoxTschechisch"
        Me.PictureBoxTschechisch.Size = New System.Drawing.Size(50, 30)
        Me.PictureBoxTschechisch.TabIndex = 6
        Me.PictureBoxTschechisch.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(395, 3)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(50, 30)
        Me.PictureBox4.TabIndex = 7
        Me.PictureBox4.TabStop = False
        '
        'GroupBoxWeitereEinstellungen
        '
        Me.GroupBoxWeitereEinstellungen.Controls.Add(Me.CheckBoxLagerauftragPositionstext)
        Me.GroupBoxWeitereEinstellungen.Controls.Add(Me.CheckBoxFertigungsauftragPositionstext)
        Me.GroupBoxWeitereEinstellungen.Controls.Add(Me.CheckBoxVersion1Modus)
        Me.GroupBoxWeitereEinstellungen.Controls.Add(Me.CheckBoxRichtmengeSammelkorb)
        Me.GroupBoxWeitereEinstellungen.Controls.Add(Me.ComboBoxExportEinstellung)
        Me.GroupBoxWeitereEinstellungen.Controls.Add(Me.ButtonExportPfadWaehlen)
        Me.GroupBoxWeitereEinstellungen.Controls.Add(Me.TextBoxPfadFuerExport)
        Me.GroupBoxWeitereEinstellungen.Controls.Add(Me.CheckBoxArtikelzusatzinfosLaden)
        Me.GroupBoxWeitereEinstellungen.Controls.Add(Me.CheckBoxExportfunktion)
        Me.GroupBoxWeitereEinstellungen.Controls.Add(Me.textBoxFesterKommissionstext)
        Me.GroupBoxWeitereEinstellungen.Controls.Add(Me.CheckBoxFesterKommissionstext)
        Me.GroupBoxWeitereEinstellungen.Controls.Add(Me.CheckBoxWunschliefertermindrucken)
        Me.GroupBoxWeitereEinstellungen.Controls.Add(Me.CheckBoxPseudoartikelZulassen)
        Me.GroupBoxWeitereEinstellungen.Location = New System.Drawing.Point(4, 271)
        Me.GroupBoxWeitereEinstellungen.Name = "GroupBoxWeitereEinstellungen"
        Me.GroupBoxWeitereEinstellungen.Size = New System.Drawing.Size(741, 106)
        Me.GroupBoxWeitereEinstellungen.TabIndex = 10
        Me.GroupBoxWeitereEinstellungen.TabStop = False
        Me.GroupBoxWeitereEinstellungen.Text = "Weitere Einstellungen"
        '
        'CheckBoxLagerauftragPositionstext
        '
        Me.CheckBoxLagerauftragPositionstext.AutoSize = True
        Me.CheckBoxLagerauftragPositionstext.Location = New System.Drawing.Point(228, 88)
        Me.CheckBoxLagerauftragPositionstext.Name = "CheckBoxLagerauftragPositionstext"
        Me.CheckBoxLagerauftragPositionstext.Size = New System.Drawing.Size(163, 17)
        Me.CheckBoxLagerauftragPositionstext.TabIndex = 13
        Me.CheckBoxLagerauftragPositionstext.Text = "Lagerauftrag Positionstext an"
        Me.CheckBoxLagerauftragPositionstext.UseVisualStyleBackColor = True
        '
        'CheckBoxFertigungsauftragPositionstext
        '
        Me.CheckBoxFertigungsauftragPositionstext.AutoSize = True
        Me.CheckBoxFertigungsauftragPositionstext.Location = New System.Drawing.Point(228, 65)
        Me.CheckBoxFertigungsauftragPositionstext.Name = "CheckBoxFertigungsauftragPositionstext"
        Me.CheckBoxFertigungsauftragPositionstext.Size = New System.Drawing.Size(185, 17)
        Me.CheckBoxFertigungsauftragPositionstext.TabIndex = 12
        Me.CheckBoxFertigungsauftragPositionstext.Text = "Fertigungsauftrag Positionstext an"
        Me.CheckBoxFertigungsauftragPositionstext.UseVisualStyleBackColor = True
        '
        'CheckBoxVersion1Modus
        '
        Me.CheckBoxVersion1Modus.AutoSize = True
        Me.CheckBoxVersion1Modus.Location = New System.Drawing.Point(9, 88)
        Me.CheckBoxVersion1Modus.Name = "CheckBoxVersion1Modus"
        Me.CheckBoxVersion1Modus.Size = New System.Drawing.Size(102, 17)
        Me.CheckBoxVersion1Modus.TabIndex = 11
        Me.CheckBoxVersion1Modus.Text = "Version1 Modus"
        Me.CheckBoxVersion1Modus.UseVisualStyleBackColor = True
        '
        'CheckBoxRichtmengeSammelkorb
        '
        Me.CheckBoxRichtmengeSammelkorb.AutoSize = True
        Me.CheckBoxRichtmengeSammelkorb.Location = New System.Drawing.Point(9, 65)
        Me.CheckBoxRichtmengeSammelkorb.Name = "CheckBoxRichtmengeSammelkorb"
        Me.CheckBoxRichtmengeSammelkorb.Size = New System.Drawing.Size(155, 17)
        Me.CheckBoxRichtmengeSammelkorb.TabIndex = 10
        Me.CheckBoxRichtmengeSammelkorb.Text = "Richtmenge in Sammelkorb"
        Me.CheckBoxRichtmengeSammelkorb.UseVisualStyleBackColor = True
        '
        'ComboBoxExportEinstellung
        '
        Me.ComboBoxExportEinstellung.FormattingEnabled = True
        Me.ComboBoxExportEinstellung.Items.AddRange(New Object() {"Keine automatische Exportfunktion", "Automatischer BDS Export", "Automatischer Vamos Export", "Automatischer Cantor Export", "Automatischer CSV BELSARO Export", "Automatischer Scannerdaten BDS Export"})
        Me.ComboBoxExportEinstellung.Location = New System.Drawing.Point(515, 40)
        Me.ComboBoxExportEinstellung.Name = "ComboBoxExportEinstellung"
        Me.ComboBoxExportEinstellung.Size = New System.Drawing.Size(213, 21)
        Me.ComboBoxExportEinstellung.TabIndex = 9
        Me.ComboBoxExportEinstellung.Text = "Keine automatische Exportfunktion"
        '
        'ButtonExportPfadWaehlen
        '
        Me.ButtonExportPfadWaehlen.Location = New System.Drawing.Point(474, 40)
        Me.ButtonExportPfadWaehlen.Name = "ButtonExportPfadWaehlen"
        Me.ButtonExportPfadWaehlen.Size = New System.Drawing.Size(31, 20)
        Me.ButtonExportPfadWaehlen.TabIndex = 8
        Me.ButtonExportPfadWaehlen.Text = "..."
        Me.ButtonExportPfadWaehlen.UseVisualStyleBackColor = True
        '
        'TextBoxPfadFuerExport
        '
        Me.TextBoxPfadFuerExport.Location = New System.Drawing.Point(372, 40)
        Me.TextBoxPfadFuerExport.Name = "TextBoxPfadFuerExport"
        Me.TextBoxPfadFuerExport.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxPfadFuerExport.TabIndex = 7
        '
        'CheckBoxArtikelzusatzinfosLaden
        '
        Me.CheckBoxArtikelzusatzinfosLaden.AutoSize = True
        Me.CheckBoxArtikelzusatzinfosLaden.Location = New System.Drawing.Point(515, 19)
        Me.CheckBoxArtikelzusatzinfosLaden.Name = "CheckBoxArtikelzusatzinfosLaden"
        Me.CheckBoxArtikelzusatzinfosLaden.Size = New System.Drawing.Size(177, 17)
        Me.CheckBoxArtikelzusatzinfosLaden.TabIndex = 5
        Me.CheckBoxArtikelzusatzinfosLaden.Text = "Artikelzusatzinformationen laden"
        Me.CheckBoxArtikelzusatzinfosLaden.UseVisualStyleBackColor = True
        '
        'CheckBoxExportfunktion
        '
        Me.CheckBoxExportfunktion.AutoSize = True
        Me.CheckBoxExportfunktion.Location = New System.Drawing.Point(228, 42)
        Me.CheckBoxExportfunktion.Name = "CheckBoxExportfunktion"
        Me.CheckBoxExportfunktion.Size = New System.Drawing.Size(94, 17)
        Me.CheckBoxExportfunktion.TabIndex = 4
        Me.CheckBoxExportfunktion.Text = "Exportfunktion"
        Me.CheckBoxExportfunktion.UseVisualStyleBackColor = True
        '
        'textBoxFesterKommissionstext
        '
        Me.textBoxFesterKommissionstext.Location = New System.Drawing.Point(372, 17)
        Me.textBoxFesterKommissionstext.MaxLength = 20
        Me.textBoxFesterKommissionstext.Name = "textBoxFesterKommissionstext"
        Me.textBoxFesterKommissionstext.Size = New System.Drawing.Size(100, 20)
        Me.textBoxFesterKommissionstext.TabIndex = 3
        '
        'CheckBoxFesterKommissionstext
        '
        Me.CheckBoxFesterKommissionstext.AutoSize = True
        Me.CheckBoxFesterKommissionstext.Location = New System.Drawing.Point(228, 19)
        Me.CheckBoxFesterKommissionstext.Name = "CheckBoxFesterKommissionstext"
        Me.CheckBoxFesterKommissionstext.Size = New System.Drawing.Size(138, 17)
        Me.CheckBoxFesterKommissionstext.TabIndex = 2
        Me.CheckBoxFesterKommissionstext.Text = "Fester Kommissionstext:"
        Me.CheckBoxFesterKommissionstext.UseVisualStyleBackColor = True
        '
        'CheckBoxWunschliefertermindrucken
        '
        Me.CheckBoxWunschliefertermindrucken.AutoSize = True
        Me.CheckBoxWunschliefertermindrucken.Location = New System.Drawing.Point(9, 42)
        Me.CheckBoxWunschliefertermindrucken.Name = "CheckBoxWunschliefertermindrucken"
        Me.CheckBoxWunschliefertermindrucken.Size = New System.Drawing.Size(201, 17)
        Me.CheckBoxWunschliefertermindrucken.TabIndex = 1
        Me.CheckBoxWunschliefertermindrucken.Text = "Wunschliefertermin auf Liste drucken"
        Me.CheckBoxWunschliefertermindrucken.UseVisualStyleBackColor = True
        '
        'CheckBoxPseudoartikelZulassen
        '
        Me.CheckBoxPseudoartikelZulassen.AutoSize = True
        Me.CheckBoxPseudoartikelZulassen.Location = New System.Drawing.Point(9, 19)
        Me.CheckBoxPseudoartikelZulassen.Name = "CheckBoxPseudoartikelZulassen"
        Me.CheckBoxPseudoartikelZulassen.Size = New System.Drawing.Size(145, 17)
        Me.CheckBoxPseudoartikelZulassen.TabIndex = 0
        Me.CheckBoxPseudoartikelZulassen.Text = "Pseudoartikel hinzufügen"
        Me.CheckBoxPseudoartikelZulassen.UseVisualStyleBackColor = True
        '
        'EinstellungenGrund
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(750, 477)
        Me.Controls.Add(Me.GroupBoxWeitereEinstellungen)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ToolStrip2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "EinstellungenGrund"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "EinstellungenGrund"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBoxLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBoxBenutzerdaten.ResumeLayout(False)
        Me.GroupBoxBenutzerdaten.PerformLayout()
        Me.GroupBoxProxyEinstellungen.ResumeLayout(False)
        Me.GroupBoxProxyEinstellungen.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        CType(Me.PictureBoxDeutsch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxNiederlaendisch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxItalienisch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxTschechisch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxWeitereEinstellungen.ResumeLayout(False)
        Me.GroupBoxWeitereEinstellungen.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents Button_Weiter As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonPfadEinstellen As System.Windows.Forms.Button
    Friend WithEvents TextBoxPfad As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents CheckBoxFirmenlogoAnAus As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBoxLogo As System.Windows.Forms.PictureBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxProxyAnAus As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBoxProxyEinstellungen As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxProxyPort As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxProxyAdresse As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxBenutzerdaten As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxBenutzerAnAus As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBoxDomaen As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxUserpass As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxUsername As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxStandardProxyUebernehmen As System.Windows.Forms.CheckBox
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents PictureBoxDeutsch As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBoxWeitereEinstellungen As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxPseudoartikelZulassen As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBoxNiederlaendisch As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxItalienisch As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBoxWunschliefertermindrucken As System.Windows.Forms.CheckBox
    Friend WithEvents textBoxFesterKommissionstext As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxFesterKommissionstext As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxExportfunktion As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxArtikelzusatzinfosLaden As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBoxTschechisch As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonExportPfadWaehlen As System.Windows.Forms.Button
    Friend WithEvents TextBoxPfadFuerExport As System.Windows.Forms.TextBox
    Friend WithEvents FolderBrowserDialog2 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents ComboBoxExportEinstellung As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBoxRichtmengeSammelkorb As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxVersion1Modus As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFertigungsauftragPositionstext As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxLagerauftragPositionstext As System.Windows.Forms.CheckBox
End Class
