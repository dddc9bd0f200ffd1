' Lets the user view and change program settings (root folder, company logo, proxy and its
' credentials, export options and several order-entry switches), all held in My.Settings. Load
' sets the captions, applies the country-specific layout, then copies stored values into the
' controls. The CheckedChanged handlers and GroupBoxenEinstellen keep the proxy groups enabled to
' match the checkboxes. Apart from a language click, which writes its setting at once, and a logo
' pick, which copies the file at once, nothing is stored until the save button. That button copies
' every control back, encrypts the proxy password, adjusts the start form's commission field and
' closes. The form-level bitmap is shared by load, logo selection and close, and each of them
' disposes it in turn.
Option Explicit On

Imports Microsoft.VisualBasic
Imports System.Drawing
Imports System.ComponentModel
Imports System.Security.Cryptography
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports System.Text
Imports System.Object

Public Class EinstellungenGrund
    ''' <summary>
    ''' Holds the logo bitmap shown in PictureBoxLogo. The form owns it, so it is disposed before a
    ''' new logo replaces it and again when the form closes.
    ''' </summary>
    Dim bm As Bitmap

    ''' <summary>
    ''' Closes without writing any of the edited controls back to My.Settings. Only a language
    ''' change made by clicking a flag has already been stored.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Close()
    End Sub

    ''' <summary>
    ''' Image.FromFile keeps the logo file open until the bitmap is disposed, so disposing here
    ''' releases that file once the form is gone.
    ''' </summary>
    Private Sub EinstellungenGrund_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If bm IsNot Nothing Then
            bm.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Copies the current lang_ caption strings onto the labels, group boxes and buttons. It runs
    ''' at load and again after each language switch, so the form follows the newly chosen language
    ''' without being reopened.
    ''' </summary>
    Private Sub spracheLaden()
        GroupBox1.Text = lang_programmeinstellungenForm_groupBox_name_pfadEinstellungen
        GroupBox2.Text = lang_programmeinstellungenForm_groupBox_name_logoEinstellungen
        GroupBox3.Text = lang_programmeinstellungenForm_groupBox_name_proxy
        GroupBoxProxyEinstellungen.Text = lang_programmeinstellungenForm_groupBox_name_proxyEinstellungen
        GroupBoxBenutzerdaten.Text = lang_programmeinstellungenForm_groupBox_name_benutzerdaten

        Label1.Text = lang_programmeinstellungenForm_label_name_hauptpfad
        CheckBoxFirmenlogoAnAus.Text = lang_programmeinstellungenForm_label_name_logoAnAus
        CheckBoxProxyAnAus.Text = lang_programmeinstellungenForm_label_name_proxyAnAus
        Label2.Text = lang_programmeinstellungenForm_label_name_proxyAdresse
        Label3.Text = lang_programmeinstellungenForm_label_name_port
        CheckBoxBenutzerAnAus.Text = lang_programmeinstellungenForm_label_name_benutzerAnAus
        Label4.Text = lang_programmeinstellungenForm_label_name_benutzername
        Label5.Text = lang_programmeinstellungenForm_label_name_passwort
        Label6.Text = lang_programmeinstellungenForm_label_name_domaen

        Button1.Text = lang_programmeinstellungenForm_button_name_logoWaehlen
        Button_Weiter.Text = lang_programmeinstellungenForm_button_name_speichern

        CheckBoxStandardProxyUebernehmen.Text = lang_programmeinstellungenForm_label_name_EinstellungenAusInternetExplorerÜbernehmen

    End Sub

    ''' <summary>
    ''' Captions and the country layout are applied before any stored value is loaded. Assigning
    ''' Checked below fires the CheckedChanged handlers, so the order of these assignments decides
    ''' the final control states.
    ''' </summary>
    Private Sub EinstellungenGrund_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        spracheLaden()
        formEinstellungen()

        TextBoxPfad.Text = My.Settings.OrdnerStamm
        CheckBoxFirmenlogoAnAus.Checked = My.Settings.FirmenlogoAn

        Try
            Dim Logopfad As New System.IO.FileInfo(common.FirmenlogoPfad)
            If Logopfad.Exists = True Then
                ' Loading the file directly locks it, which is why LogoLaden disposes this bitmap
                ' before overwriting the same path.
                bm = Image.FromFile(Logopfad.FullName)
                PictureBoxLogo.Image = bm
            Else
                ' The blank 100x100 bitmap is never shown. It only gives bm a value that can be
                ' disposed later.
                bm = New Bitmap(100, 100)
            End If
        Catch
        End Try

        ' The user-data checkbox is set before the proxy checkbox. If the stored proxy flag is
        ' False, the proxy handler then clears the user-data checkbox, so it loads unchecked even
        ' when its own setting is True.
        CheckBoxBenutzerAnAus.Checked = My.Settings.ProxyBenutzerdatenAn
        CheckBoxProxyAnAus.Checked = My.Settings.ProxyBetriebAn
        CheckBoxStandardProxyUebernehmen.Checked = My.Settings.ProxyStandardUebernehmen
        CheckBoxWunschliefertermindrucken.Checked = My.Settings.WunschlieferdatumDrucken
        ' Runs once more after all three proxy checkboxes hold their stored values, because the
        ' handlers fired during each single assignment saw only partial state.
        GroupBoxenEinstellen()

        TextBoxDomaen.Text = My.Settings.ProxyDomaen
        TextBoxProxyAdresse.Text = My.Settings.Proxyadresse
        TextBoxProxyPort.Text = My.Settings.ProxyPort
        TextBoxUsername.Text = My.Settings.ProxyBenutzer
        Try
            Dim passwortverschluesseln As New passwordcrypt("PLACEHOLDER_CRYPT_KEY")
            ' If decryption throws, the box is left empty. Pressing save afterwards would then
            ' store the encryption of an empty password over the previous value.
            TextBoxUserpass.Text = passwortverschluesseln.passwortentschluesseln(My.Settings.ProxyPasswort)
        Catch ex As Exception
            TextBoxUserpass.Text = ""
        End Try

        CheckBoxPseudoartikelZulassen.Checked = My.Settings.PseudoArtikeleingabeZulassen
        CheckBoxFesterKommissionstext.Checked = My.Settings.FesterKommissionstextAnAus
        textBoxFesterKommissionstext.Text = My.Settings.FesterKommissionstextValue
        CheckBoxExportfunktion.Checked = My.Settings.ExportfunktionAnAus
        CheckBoxArtikelzusatzinfosLaden.Checked = My.Settings.KundenartikeldatenAbrufen
        TextBoxPfadFuerExport.Text = My.Settings.ExportEingestellterPfad
        ' Assigned after CheckBoxExportfunktion, whose unchecked handler writes a fixed text into
        ' the combo. The stored value therefore wins here.
        ComboBoxExportEinstellung.Text = My.Settings.AutomatischerExport

        CheckBoxRichtmengeSammelkorb.Checked = My.Settings.RichtmengeSammelkorbAn
        CheckBoxVersion1Modus.Checked = My.Settings.Version1Modus
        CheckBoxFertigungsauftragPositionstext.Checked = My.Settings.FertigungsauftragPositionstextAn
        CheckBoxLagerauftragPositionstext.Checked = My.Settings.LagerauftragPositionstextAn
    End Sub

    ''' <summary>
    ''' Selects the visible layout from LaenderModul.LaenderKennzeichen. Only "Deutschland" shows
    ''' GroupBoxWeitereEinstellungen, and any value not listed falls to Case Else and hides it. The
    ''' language handlers call this again after captions change.
    ''' </summary>
    Private Sub formEinstellungen()
        Select Case LaenderModul.LaenderKennzeichen
            Case "Belgien"
                GroupBoxWeitereEinstellungen.Visible = False
            Case "BelgienSylevio"
                GroupBoxWeitereEinstellungen.Visible = False
            Case "Deutschland"
                GroupBoxWeitereEinstellungen.Visible = True
                ' This reads the checkbox. At load it still holds its designer value here, and
                ' its CheckedChanged handler sets the combo when the stored value is filled in.
                If CheckBoxExportfunktion.Checked = True Then
                    ComboBoxExportEinstellung.Visible = True
                Else
                    ComboBoxExportEinstellung.Visible = False
                End If

            ' This variant also hides the flag panel and the logo group and shrinks the form to
            ' 300 pixels high.
            Case "DeutschlandThemenShopMontage"
                GroupBoxWeitereEinstellungen.Visible = False
                FlowLayoutPanel1.Visible = False
                GroupBox2.Visible = False
                Me.Height = 300
            Case "Griechenland"
                GroupBoxWeitereEinstellungen.Visible = False
            Case "Niederlande"
                GroupBoxWeitereEinstellungen.Visible = False
            Case Else
                GroupBoxWeitereEinstellungen.Visible = False
        End Select
    End Sub


    ''' <summary>
    ''' Writes every control back to My.Settings in one pass, then mirrors the fixed commission text
    ''' onto the start form so that form changes without being reloaded.
    ''' </summary>
    Private Sub Button_Weiter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Weiter.Click
        My.Settings.OrdnerStamm = TextBoxPfad.Text

        My.Settings.FirmenlogoAn = CheckBoxFirmenlogoAnAus.Checked
        My.Settings.ProxyBetriebAn = CheckBoxProxyAnAus.Checked
        My.Settings.ProxyBenutzerdatenAn = CheckBoxBenutzerAnAus.Checked
        My.Settings.ProxyStandardUebernehmen = CheckBoxStandardProxyUebernehmen.Checked
        My.Settings.ProxyDomaen = TextBoxDomaen.Text
        My.Settings.Proxyadresse = TextBoxProxyAdresse.Text
        ' A non-numeric or empty port leaves the previous stored port unchanged. For example,
        ' clearing the box and saving keeps the old value.
        If IsNumeric(TextBoxProxyPort.Text) Then
            My.Settings.ProxyPort = CInt(TextBoxProxyPort.Text)
        End If
        My.Settings.ProxyBenutzer = TextBoxUsername.Text
        My.Settings.PseudoArtikeleingabeZulassen = CheckBoxPseudoartikelZulassen.Checked
        My.Settings.WunschlieferdatumDrucken = CheckBoxWunschliefertermindrucken.Checked
        My.Settings.FesterKommissionstextAnAus = CheckBoxFesterKommissionstext.Checked
        My.Settings.FesterKommissionstextValue = textBoxFesterKommissionstext.Text
        My.Settings.KundenartikeldatenAbrufen = CheckBoxArtikelzusatzinfosLaden.Checked
        My.Settings.RichtmengeSammelkorbAn = CheckBoxRichtmengeSammelkorb.Checked
        My.Settings.Version1Modus = CheckBoxVersion1Modus.Checked
        My.Settings.FertigungsauftragPositionstextAn = CheckBoxFertigungsauftragPositionstext.Checked
        My.Settings.LagerauftragPositionstextAn = CheckBoxLagerauftragPositionstext.Checked

        If My.Settings.FesterKommissionstextAnAus = True Then
            Startform.LabelKommissionFesterWert.Visible = True
            Startform.LabelKommissionFesterWert.Text = My.Settings.FesterKommissionstextValue

            ' The fixed text and the user's entry share 20 characters. With a 4-character fixed
            ' text such as "AB12", the text box accepts at most 16 more characters, and right
            ' alignment places the entry next to the label.
            Startform.TextBoxKommission.MaxLength = 20 - My.Settings.FesterKommissionstextValue.Length()
            Startform.TextBoxKommission.TextAlign = HorizontalAlignment.Right
        Else
            Startform.LabelKommissionFesterWert.Visible = False
            Startform.TextBoxKommission.MaxLength = 20
            Startform.TextBoxKommission.TextAlign = HorizontalAlignment.Left
        End If

        My.Settings.ExportfunktionAnAus = CheckBoxExportfunktion.Checked
        My.Settings.ExportEingestellterPfad = TextBoxPfadFuerExport.Text
        My.Settings.AutomatischerExport = ComboBoxExportEinstellung.Text

        ' The password is encrypted with the same passwordcrypt key that Load uses to decrypt it.
        ' Both places must change together, or the stored value can no longer be read back.
        Dim passwortverschluesseln As New passwordcrypt("PLACEHOLDER_CRYPT_KEY")
        My.Settings.ProxyPasswort = passwortverschluesseln.passwortverschluesseln(TextBoxUserpass.Text)

        Close()
    End Sub

    ''' <summary>
    ''' Setting the description and starting folder is wrapped in Try so that an unusable stored
    ''' path still lets the dialog open. Cancel leaves the text box untouched.
    ''' </summary>
    Private Sub ButtonPfadEinstellen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonPfadEinstellen.Click
        Try
            FolderBrowserDialog1.Description = lang_messages_BitteDenStammordnerWaehlen
            FolderBrowserDialog1.SelectedPath = TextBoxPfad.Text
        Catch
        End Try


        If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            TextBoxPfad.Text = FolderBrowserDialog1.SelectedPath

        End If
    End Sub

    Private Sub PictureBoxLogo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBoxLogo.Click
        LogoLaden()
    End Sub

    ''' <summary>
    ''' Shared by the picture click and Button1. It copies the chosen .jpg to common.FirmenlogoPfad,
    ''' overwriting any earlier logo, and shows the copy. Any exception, such as a failed copy, is
    ''' shown in a message box.
    ''' </summary>
    Private Sub LogoLaden()
        Try
            OpenFileDialog1.Title = lang_messages_BitteLogoWaehlen
            OpenFileDialog1.FileName = ""
            OpenFileDialog1.Filter = "jpg Dateien|*.jpg"

            If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim Logopfad As New System.IO.FileInfo(OpenFileDialog1.FileName)
                If Logopfad.Exists = True Then

                    ' Only one backslash is inserted, after OrdnerStamm. The customer number and
                    ' the two folder settings are concatenated exactly as they are stored.
                    Dim dirInfo As New IO.DirectoryInfo(My.Settings.OrdnerStamm & "\" & _
                                                        common.BELSAROKundennummer & _
                                                        My.Settings.OrdnerBilder & _
                                                        My.Settings.OrdnerFirmenLogo)
                    If dirInfo.Exists = False Then
                        dirInfo.Create()
                    End If
                    ' The picture box is detached first so it never paints a disposed image.
                    ' Disposing releases the lock on the target file, which File.Copy must
                    ' overwrite.
                    If bm IsNot Nothing Then
                        PictureBoxLogo.Image = Nothing
                        bm.Dispose()
                    End If
                    System.IO.File.Copy(Logopfad.FullName, common.FirmenlogoPfad, True)

                    bm = Image.FromFile(common.FirmenlogoPfad)
                    PictureBoxLogo.Image = bm

                End If

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        LogoLaden()
    End Sub

    ''' <summary>
    ''' Turning the proxy off also clears the user-data checkbox, which fires that box's own handler
    ''' as well.
    ''' </summary>
    Private Sub CheckBoxProxyAnAus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxProxyAnAus.CheckedChanged
        If CheckBoxProxyAnAus.Checked = False Then
            CheckBoxBenutzerAnAus.Checked = False
        End If

        GroupBoxenEinstellen()
    End Sub
    Private Sub CheckBoxBenutzerAnAus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxBenutzerAnAus.CheckedChanged
        GroupBoxenEinstellen()
    End Sub
    ''' <summary>
    ''' Derives the enabled states from the three proxy checkboxes. The second assignment to
    ''' GroupBoxBenutzerdaten wins, so that group follows the user-data checkbox. Taking over the
    ''' standard proxy finally disables both groups and the user-data checkbox, whatever their other
    ''' states.
    ''' </summary>
    Private Sub GroupBoxenEinstellen()
        GroupBoxProxyEinstellungen.Enabled = CheckBoxProxyAnAus.Checked
        GroupBoxBenutzerdaten.Enabled = CheckBoxProxyAnAus.Checked

        CheckBoxBenutzerAnAus.Enabled = CheckBoxProxyAnAus.Checked
        GroupBoxBenutzerdaten.Enabled = CheckBoxBenutzerAnAus.Checked

        CheckBoxStandardProxyUebernehmen.Enabled = CheckBoxProxyAnAus.Checked
        If CheckBoxStandardProxyUebernehmen.Checked = True Then
            GroupBoxProxyEinstellungen.Enabled = False
            GroupBoxBenutzerdaten.Enabled = False
            CheckBoxBenutzerAnAus.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Accepts only key codes 48 to 57 (the digits 0 to 9) and 8 (backspace). A typed "a" (97) is
    ''' swallowed. Pasted text does not pass through here, and the save handler checks IsNumeric
    ''' separately.
    ''' </summary>
    Private Sub TextBoxProxyPort_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxProxyPort.KeyPress
        Dim ascii As Integer
        ascii = Asc(e.KeyChar)
        If ascii < 48 OrElse ascii > 57 Then
            If ascii <> 8 Then
                e.Handled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' When cleared, the proxy group and the user-data checkbox are enabled again, and the
    ''' credentials group follows the user-data checkbox.
    ''' </summary>
    Private Sub CheckBoxStandardProxyUebernehmen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxStandardProxyUebernehmen.CheckedChanged
        Select Case CheckBoxStandardProxyUebernehmen.Checked
            Case True
                GroupBoxProxyEinstellungen.Enabled = False
                GroupBoxBenutzerdaten.Enabled = False
                CheckBoxBenutzerAnAus.Enabled = False

            Case False
                GroupBoxProxyEinstellungen.Enabled = True
                CheckBoxBenutzerAnAus.Enabled = True
                GroupBoxBenutzerdaten.Enabled = CheckBoxBenutzerAnAus.Checked
        End Select
    End Sub

    ''' <summary>
    ''' Each flag handler follows the same order: store the language name, pass it to
    ''' spracheEinstellen, refresh the start form, then re-read this form's captions and re-apply
    ''' the country layout. The captions are re-read after spracheEinstellen so they reflect the
    ''' lang_ values as they stand after that call.
    ''' </summary>
    Private Sub PictureBoxDeutsch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBoxDeutsch.Click
        My.Settings.EingestellteSprache = "deutsch"
        spracheEinstellen(My.Settings.EingestellteSprache)
        Startform.spracheLadenStartform()

        spracheLaden()
        formEinstellungen()
    End Sub
    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        My.Settings.EingestellteSprache = "englisch"
        spracheEinstellen(My.Settings.EingestellteSprache)
        Startform.spracheLadenStartform()

        spracheLaden()
        formEinstellungen()
    End Sub
    Private Sub PictureBox2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        My.Settings.EingestellteSprache = "france"
        spracheEinstellen(My.Settings.EingestellteSprache)
        Startform.spracheLadenStartform()

        spracheLaden()
        formEinstellungen()
    End Sub
    Private Sub PictureBox3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        My.Settings.EingestellteSprache = "greek"
        spracheEinstellen(My.Settings.EingestellteSprache)
        Startform.spracheLadenStartform()

        spracheLaden()
        formEinstellungen()
    End Sub
    Private Sub PictureBoxNiederlaendisch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBoxNiederlaendisch.Click
        My.Settings.EingestellteSprache = "niederlaendisch"
        spracheEinstellen(My.Settings.EingestellteSprache)
        Startform.spracheLadenStartform()

        spracheLaden()
        formEinstellungen()
    End Sub
    Private Sub PictureBoxItalienisch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBoxItalienisch.Click
        My.Settings.EingestellteSprache = "italienisch"
        spracheEinstellen(My.Settings.EingestellteSprache)
        Startform.spracheLadenStartform()

        spracheLaden()
        formEinstellungen()
    End Sub
    Private Sub PictureBoxTschechisch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBoxTschechisch.Click
        My.Settings.EingestellteSprache = "tschechisch"
        spracheEinstellen(My.Settings.EingestellteSprache)
        Startform.spracheLadenStartform()

        spracheLaden()
        formEinstellungen()
    End Sub

    Private Sub PictureBox4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        My.Settings.EingestellteSprache = "russisch"
        spracheEinstellen(My.Settings.EingestellteSprache)
        Startform.spracheLadenStartform()

        spracheLaden()
        formEinstellungen()
    End Sub

    ''' <summary>
    ''' Errors from an unusable current path or from showing the dialog are caught and not reported,
    ''' so the export path text box simply keeps its value.
    ''' </summary>
    Private Sub ButtonExportPfadWaehlen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonExportPfadWaehlen.Click
        Try
            FolderBrowserDialog2.SelectedPath = TextBoxPfadFuerExport.Text
        Catch ex As Exception

        End Try
        Try
            If FolderBrowserDialog2.ShowDialog() = Windows.Forms.DialogResult.OK Then
                TextBoxPfadFuerExport.Text = FolderBrowserDialog2.SelectedPath
            End If
        Catch ex As Exception
            ex.Message.ToString()
        End Try

    End Sub

    ''' <summary>
    ''' Unchecking writes a fixed text into the hidden combo, and that text is what the save button
    ''' then stores as AutomatischerExport.
    ''' </summary>
    Private Sub CheckBoxExportfunktion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxExportfunktion.CheckedChanged
        If CheckBoxExportfunktion.Checked = True Then
            ComboBoxExportEinstellung.Visible = True
        Else
            ComboBoxExportEinstellung.Visible = False
            ComboBoxExportEinstellung.Text = "Keine automatische Exportfunktion"
        End If
    End Sub

End Class
