''' <summary>
''' Manages a dialog of saved web-shop logins: it loads the stored accounts into a list view, checks
''' new credentials against a country-specific web service before adding them, and deletes the
''' selected entry. The country code in LaenderModul.LaenderKennzeichen decides which add routine
''' runs and which input fields are visible. In the "DeutschlandInternNeu2014" mode, every account
''' uses one shared role-00 password kept in My.Settings. The field zl is the in-memory account list
''' that all handlers share. Each add or delete changes zl, saves it, then calls ZugaengeEinlesen,
''' which reloads zl from storage and rebuilds the view with each item's Tag pointing to its account
''' object.
''' </summary>
Public Class BELSAROZugangsdaten

    ''' <summary>
    ''' Shared account list that every handler reads and writes. ZugaengeEinlesen replaces it with a
    ''' freshly loaded list, so it is a new object after every add or delete.
    ''' </summary>
    Dim zl As New List(Of belsaro24zugang) ' Logo belsaro24 Liste

    ''' <summary>
    ''' Form position and cursor screen position captured when a drag on either tool strip starts;
    ''' the MouseMove handlers move the form relative to these.
    ''' </summary>
    Protected StartLocation As Point
    Protected StartDragLocation As Point

    Private Sub Button_Close_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Close.Click
        ' Only the role-00 mode rewrites stored data on close. In every other mode the dialog just
        ' closes, because adds and deletes were already saved when they happened.
        Select Case LaenderModul.LaenderKennzeichen
            Case "DeutschlandInternNeu2014"
                ' Passwörter des BELSARO24 (All-in-one) User-Management der neuen Produkte auf die Rolle 00 vereinheitlichen
                For i = 0 To zl.Count - 1
                    ' The setting is read at close time, and TextBoxPasswortRolle00_TextChanged
                    ' writes to it on every keystroke. So the last typed role-00 password
                    ' overwrites every entry, including ones added with an earlier value.
                    zl(i).Userpass = My.Settings.RolleNullNullPasswort
                Next
                ' Liste Speichern
                belsaro24ZugangsdatenlisteSpeichern(zl)
        End Select

        ' Formular schließen
        Me.Close()
    End Sub


    ''' <summary>
    ''' Rebuilds the three list-view columns (name, customer number, user name) and all items from
    ''' storage. Add and delete call it after saving, so the view always matches what was stored.
    ''' </summary>
    Private Sub ZugaengeEinlesen()
        ' Spezialform erstellen zum anzeigen der ListView
        ListViewZugaenge.Columns.Clear()
        ' Spalten erstellen
        ListViewZugaenge.Columns.Add(lang_belsaroZugangsverwaltungForm_datagrid_column_name_name, 250, HorizontalAlignment.Left)
        ListViewZugaenge.Columns.Add(lang_belsaroZugangsverwaltungForm_datagrid_column_name_kundennummer, 120, HorizontalAlignment.Left)
        ListViewZugaenge.Columns.Add(lang_belsaroZugangsverwaltungForm_datagrid_column_name_benutzername, 120, HorizontalAlignment.Left)
        ' After Clear, zl is replaced by the list returned from the load routine. From here on the
        ' view and zl refer to the same newly loaded objects.
        zl.Clear()
        zl = belsaro24ZugangsdatenLadenAlsListe()
        ListViewZugaenge.Items.Clear()
        Dim ListViewItemBELSAROZugang As ListViewItem
        For i As Integer = 0 To zl.Count - 1
            ' The item text is the display name; the customer number and user name follow as
            ' sub-items in column order.
            ListViewItemBELSAROZugang = ListViewZugaenge.Items.Add(zl(i).Name)
            ListViewItemBELSAROZugang.SubItems.Add(zl(i).CustomerId)
            ListViewItemBELSAROZugang.SubItems.Add(zl(i).Username)
            ' The Tag holds the same object that sits in zl. The delete handler matches entries by
            ' reference, so Tags are only valid until the next reload.
            ListViewItemBELSAROZugang.Tag = zl(i)
        Next

    End Sub

    ''' <summary>
    ''' Sets the window title, labels, group box, link and button captions from the language
    ''' variables; Load calls it before any data is shown.
    ''' </summary>
    Private Sub spracheLaden()
        Me.Text = lang_belsaroZugangsverwaltungForm_label_name_belsaroZugangsverwaltung
        Label4.Text = lang_belsaroZugangsverwaltungForm_label_name_name
        Label1.Text = lang_belsaroZugangsverwaltungForm_label_name_benutzername
        Label3.Text = lang_belsaroZugangsverwaltungForm_label_name_vbhkundennummer
        Label2.Text = lang_belsaroZugangsverwaltungForm_label_name_passwort
        GroupBox1.Text = lang_belsaroZugangsverwaltungForm_groupbox_name_zugangHinzufuegen
        LinkLabelDelete.Text = lang_belsaroZugangsverwaltungForm_button_name_markiertenZugangloeschen
        ButtonHinzufuegen.Text = lang_belsaroZugangsverwaltungForm_button_name_hinzufuegen
        ToolStripLabel1.Text = lang_belsaroZugangsverwaltungForm_label_name_belsaroZugangsverwaltung
    End Sub

    Private Sub BELSAROZugangsdaten_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Captions come first so the dialog is translated before the list view is filled.
        Call spracheLaden()

        ' setParameter
        CheckBoxPasswortanzeige.Checked = True

        ' ListView mit Daten füllen
        ZugaengeEinlesen()

        ' Assigning the text raises TextBoxPasswortRolle00_TextChanged, which writes the same
        ' value straight back to the setting.
        TextBoxPasswortRolle00.Text = My.Settings.RolleNullNullPasswort
        ' wenn eine Zugangsverwaltung mit Rollenumsetzung notwendig ist als DeutschlandInternNeu2014eingestellt ist, dann muss ein anderes Vorgehen beim Neuanlegen eines Zuganges umgesetzt werden
        Select Case LaenderModul.LaenderKennzeichen
            ' Role-00 mode: accounts get the shared password, so the per-account password box, its
            ' label and the mask toggle are hidden.
            Case "DeutschlandInternNeu2014"
                Label2.Visible = False
                TextBoxPasswort.Visible = False
                CheckBoxPasswortanzeige.Visible = False
            ' Every other code uses per-account passwords, so the shared role-00 box and its label
            ' are hidden.
            Case Else
                TextBoxPasswortRolle00.Visible = False
                Label5.Visible = False
        End Select

        ' The name field gets focus so the user can start a new entry right away.
        TextBoxName.Focus()


    End Sub

    Private Sub CheckBoxPasswortanzeige_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxPasswortanzeige.CheckedChanged
        ' Checked means hidden, and the box shows asterisks. Unchecked removes the mask so the
        ' typed password is readable.
        Select Case CheckBoxPasswortanzeige.Checked
            Case True
                TextBoxPasswort.PasswordChar = "*"
            Case False
                TextBoxPasswort.PasswordChar = ""
        End Select
    End Sub

    Private Sub ButtonHinzufuegen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonHinzufuegen.Click
        ' Dispatches on the country code; a code not listed here makes the button do nothing. The
        ' three German shop codes share one routine, and "Tschechien" goes through the Netherlands
        ' routine.
        Select Case LaenderModul.LaenderKennzeichen
            Case "Deutschland"
                zugangHinzufuegen()
            Case "DeutschlandThemenShopMontage"
                zugangHinzufuegen()
            Case "DeutschlandIntern"
                zugangHinzufuegen()
            ' The role-00 mode validates with the shared password instead of the password box, so
            ' it has its own routine.
            Case "DeutschlandInternNeu2014"
                zugangHinzufuegenBELSAROIntern()
            Case "BelgienSylevio"
                zugangHinzufuegenBelgienSylevio()
            Case "Belgien"
                zugangHinzufuegenBelgien()
            Case "Griechenland"
                zugangHinzufuegenGriechenland()
            Case "Niederlande"
                zugangHinzufuegenNiederlande()
            Case "Tschechien"
                zugangHinzufuegenNiederlande()
            Case "Italien"
                zugangHinzufuegenItalien()
        End Select
    End Sub
    ''' <summary>
    ''' Validates the typed user name and password with the loginCheck service call. On success it
    ''' stores the account with the customer number and company code from the reply, saves, reloads
    ''' and notifies the order service. The reply is XML whose head element carries the result as
    ''' attributes.
    ''' </summary>
    Private Sub zugangHinzufuegen()
        Try
            ' At least three characters are required; a shorter name returns silently without any
            ' message.
            If TextBoxBenutzername.TextLength > 2 Then
                ' Parameter festlegen
                Dim syncTest As New ws_belsaro_lorvinix_com_user.UserManagementService
                ' Any error while setting up the proxy is swallowed, so the service keeps its
                ' default proxy and the login check still runs.
                Try
                    ' With proxy mode on, the system default proxy is used when
                    ' ProxyStandardUebernehmen is set; otherwise an explicit proxy is built from
                    ' address and port.
                    If My.Settings.ProxyBetriebAn = True Then
                        Dim wp As System.Net.IWebProxy
                        If My.Settings.ProxyStandardUebernehmen = True Then
                            wp = System.Net.WebRequest.DefaultWebProxy()
                        Else
                            wp = New System.Net.WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)
                            If My.Settings.ProxyBenutzerdatenAn = True Then
                                Dim PasswortEntschluesselt As String = String.Empty
                                Try
                                    ' The stored proxy password is decrypted with passwordcrypt.
                                    ' If decryption throws, an empty password is used instead of
                                    ' aborting.
                                    Dim pw As New passwordcrypt("PLACEHOLDER_CRYPT_KEY")
                                    PasswortEntschluesselt = pw.passwortentschluesseln(My.Settings.ProxyPasswort)
                                Catch ex As Exception
                                    PasswortEntschluesselt = String.Empty
                                End Try
                                ' The domain overload is used only when a domain is configured;
                                ' otherwise the credential carries just user and password.
                                If My.Settings.ProxyDomaen <> "" Then
                                    wp.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, PasswortEntschluesselt, My.Settings.ProxyDomaen)
                                Else
                                    wp.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, PasswortEntschluesselt)
                                End If
                            End If
                        End If
                        ' The proxy is attached before the call so the login request goes through
                        ' it.
                        syncTest.Proxy = wp
                    End If
                Catch
                End Try


                ' Parameter festlegen
                Dim validation As New XElement("root")
                ' The request is a root element holding one HEAD element whose attributes carry
                ' company, country and the typed credentials.
                Dim head As New XElement("HEAD")
                head.Add(New XAttribute("company", "BELSARO"))          ' welcher Hersteller? belsaro
                head.Add(New XAttribute("countrycode", "DE"))       ' in welchem Land? DE

                ' User name and password go into the request exactly as typed, without trimming.
                head.Add(New XAttribute("webuser", TextBoxBenutzername.Text))
                head.Add(New XAttribute("webuserPassword", TextBoxPasswort.Text))
                ' validation.ToString serialises the whole tree, and that string is the only
                ' argument of loginCheck.
                validation.Add(head)

                Dim result As String
                Dim companycode As String = String.Empty
                Dim customer As String = String.Empty
                Dim status As String = String.Empty

                ' validation.ToString = XML/Intern
                result = syncTest.loginCheck(validation.ToString)
                ' als XDocument für eine Leichtere Auswertung
                Dim xml As XDocument = XDocument.Parse(result)
                ' jedes Ergebniselement durchlaufen
                For Each itm1 As XElement In xml.Elements
                    ' xml.Elements yields only the document root, so this inner loop walks the
                    ' root's direct children; a head element nested deeper is not found.
                    For Each item As XElement In itm1.Elements
                        ' wenn Name des Elements = "head"
                        If item.Name.ToString.ToUpper = "head".ToUpper Then
                            ' kopfdaten sind als Attribute gespeichert 
                            For Each itb As XAttribute In item.Attributes
                                ' Attributname bereinigen und prüfen
                                Select Case itb.Name.ToString.ToUpper
                                    ' Attribute names match regardless of case, so Status, STATUS
                                    ' and status all end up in the status variable.
                                    Case "status".ToUpper
                                        status = itb.Value
                                    Case "customer".ToUpper
                                        customer = itb.Value
                                    Case "companycode".ToUpper
                                        companycode = itb.Value
                                End Select
                            Next

                        End If

                    Next

                Next

                ' Example: the reply <r><head status="OK" customer="12345" companycode="7"/></r>
                ' gives status OK and customer 12345, and the account is added. A status of "ok"
                ' fails, because this comparison is case-sensitive, unlike the name matching
                ' above.
                If status = "OK" And customer.Length > 0 Then
                    ' The customer number is written to the text box first, because the new entry
                    ' and the later notification both read it from there.
                    TextBoxKundennummer.Text = customer
                    '  belsaro Zugang der Liste hinzufügen
                    zl.Add(New belsaro24zugang(TextBoxBenutzername.Text, TextBoxPasswort.Text, TextBoxKundennummer.Text, TextBoxName.Text, companycode))
                    ' Liste speichern
                    belsaro24ZugangsdatenlisteSpeichern(zl)
                    ' ListView Neu einlesen, damit der neue Eintrag angezeigt wird
                    Call ZugaengeEinlesen()
                    ' The order-service notification runs after the save and before the fields are
                    ' cleared, since it reads TextBoxKundennummer. Any failure there is ignored
                    ' and the account stays saved.
                    Try
                        Dim zugang As New ws_lorvinix_OrderV1.belsaroTransOrder
                        zugang.setZugangPruefen(TextBoxKundennummer.Text)
                    Catch
                    End Try

                    ' Textfelder löschen
                    TextBoxBenutzername.Text = ""
                    ' Clearing the fields prepares the form for the next entry and avoids adding
                    ' the same login twice by accident.
                    TextBoxKundennummer.Text = ""
                    TextBoxName.Text = ""
                    TextBoxPasswort.Text = ""
                Else
                    ' A status other than OK or an empty customer number means rejection; nothing
                    ' is added.
                    MsgBox(lang_messages_BitteZugangsdatenPruefen)
                End If
            End If
        Catch ex As Exception
            ' A failure in the login call, or an unparsable reply, is shown here before anything
            ' has been added to zl.
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Role-00 variant: sends the user name with the shared role-00 password to loginSuccessful,
    ''' reads the customer number from the reply, and stores the account with that password and an
    ''' empty company code. The rest follows the same save, reload, notify and clear sequence as the
    ''' German routine.
    ''' </summary>
    Private Sub zugangHinzufuegenBELSAROIntern()
        Try
            ' The same three-character minimum applies; shorter names return without a message.
            If TextBoxBenutzername.TextLength > 2 Then

                ' Abfrage an BELSARO stellen
                Dim syncTest As New ws_belsaro24LogInCheck.LogincheckService
                ' Proxy setup is identical to the other routines, and any error in it is swallowed
                ' the same way.
                Try
                    If My.Settings.ProxyBetriebAn = True Then
                        Dim wp As System.Net.IWebProxy
                        If My.Settings.ProxyStandardUebernehmen = True Then
                            wp = System.Net.WebRequest.DefaultWebProxy()
                        Else
                            wp = New System.Net.WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)
                            If My.Settings.ProxyBenutzerdatenAn = True Then
                                Dim PasswortEntschluesselt As String = String.Empty
                                Try
                                    Dim pw As New passwordcrypt("PLACEHOLDER_CRYPT_KEY")
                                    PasswortEntschluesselt = pw.passwortentschluesseln(My.Settings.ProxyPasswort)
                                Catch ex As Exception
                                    PasswortEntschluesselt = String.Empty
                                End Try
                                If My.Settings.ProxyDomaen <> "" Then
                                    wp.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, PasswortEntschluesselt, My.Settings.ProxyDomaen)
                                Else
                                    wp.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, PasswortEntschluesselt)
                                End If
                            End If
                        End If
                        syncTest.Proxy = wp
                    End If
                Catch
                End Try

                ' Parameter festlegen
                Dim vbhzugangsdaten As XElement = <root>
                                                      <head user=<%= TextBoxBenutzername.Text %>
                                                          password=<%= My.Settings.RolleNullNullPasswort %>
                                                      />
                                                  </root>

                ' The request carries the typed user name and the role-00 password from
                ' My.Settings, not TextBoxPasswort, which is hidden in this mode.
                Dim result As String = syncTest.loginSuccessful(vbhzugangsdaten.ToString)
                ' Ergebnis liegt im xml format vor
                Dim xml As XElement = XElement.Parse(result, LoadOptions.None).Element("row")

                ' Only the first row element under the reply root is read. If there is none, xml
                ' is Nothing, the loop below throws, the empty Catch swallows it, and statuscode
                ' stays empty.
                Dim status As String = String.Empty
                Dim statuscode As String = String.Empty
                Try
                    ' Attribute names compare case-sensitively here. status is collected, but only
                    ' customerNumber decides success.
                    For Each at As XAttribute In xml.Attributes
                        Select Case at.Name.ToString
                            Case "status"
                                status = at.Value.ToString
                            Case "customerNumber"
                                ' The customer number is trimmed, so " 4711 " becomes "4711"; a
                                ' value of only spaces becomes empty and counts as rejection.
                                statuscode = Trim(at.Value.ToString)
                        End Select
                    Next
                Catch
                End Try
                ' An empty customer number ends the routine with a message before anything is
                ' added or saved.
                If statuscode.Length = 0 Then
                    MsgBox(lang_messages_BitteZugangsdatenPruefen)
                    Exit Sub
                End If
                ' Kundennummer aus der Antwort wird übernommen
                TextBoxKundennummer.Text = statuscode
                '  belsaro Zugang der Liste hinzufügen
                zl.Add(New belsaro24zugang(TextBoxBenutzername.Text, My.Settings.RolleNullNullPasswort, TextBoxKundennummer.Text, TextBoxName.Text, ""))
                ' Liste speichern
                belsaro24ZugangsdatenlisteSpeichern(zl)
                ' ListView Neu einlesen, damit der neue Eintrag angezeigt wird
                Call ZugaengeEinlesen()
                ' The notification reads the customer number before the fields are cleared, and
                ' its failures are ignored as in the German routine.
                Try
                    Dim zugang As New ws_lorvinix_OrderV1.belsaroTransOrder
                    zugang.setZugangPruefen(TextBoxKundennummer.Text)
                Catch
                End Try

                ' Textfelder löschen
                TextBoxBenutzername.Text = ""
                TextBoxKundennummer.Text = ""
                TextBoxName.Text = ""
                TextBoxPasswort.Text = ""
            End If
        Catch ex As Exception
            ' Errors from the service call or from parsing the reply are shown as a message.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Checks the typed credentials with getCustomerId on orderSystemBelgium, which returns the
    ''' customer number or a rejection word. On success it adds the account with an empty company
    ''' code, saves, reloads and clears the fields. Unlike the German routines, it checks no minimum
    ''' user-name length and sends no order-service notification.
    ''' </summary>
    Private Sub zugangHinzufuegenBelgienSylevio()
        Dim syncTest As New ws_belsaro24_be_OrderSystem.orderSystemBelgium
        Try
            ' Same proxy setup as the German routines, in its own Try whose errors are swallowed
            ' before the query runs.
            If My.Settings.ProxyBetriebAn = True Then
                Dim wp As System.Net.IWebProxy
                If My.Settings.ProxyStandardUebernehmen = True Then
                    wp = System.Net.WebRequest.DefaultWebProxy()
                Else
                    wp = New System.Net.WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)
                    If My.Settings.ProxyBenutzerdatenAn = True Then
                        Dim PasswortEntschluesselt As String = String.Empty
                        Try
                            Dim pw As New passwordcrypt("PLACEHOLDER_CRYPT_KEY")
                            PasswortEntschluesselt = pw.passwortentschluesseln(My.Settings.ProxyPasswort)
                        Catch ex As Exception
                            PasswortEntschluesselt = String.Empty
                        End Try
                        If My.Settings.ProxyDomaen <> "" Then
                            wp.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, PasswortEntschluesselt, My.Settings.ProxyDomaen)
                        Else
                            wp.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, PasswortEntschluesselt)
                        End If
                    End If
                End If
                syncTest.Proxy = wp
            End If
        Catch
        End Try
        Try
            ' Abfrage an BELSARO stellen
            Dim result As String = syncTest.getCustomerId(TextBoxBenutzername.Text, TextBoxPasswort.Text)
            ' getCustomerId returns a plain string. "no access" and "false" count as rejection,
            ' and every other value, empty included, is taken as the customer number as is.
            Select Case result
                Case "no access"
                    MsgBox(lang_messages_BitteZugangsdatenPruefen)
                Case "false"
                    MsgBox(lang_messages_BitteZugangsdatenPruefen)
                Case Else
                    ' The customer number goes into the text box first, because the new entry is
                    ' built from the text boxes.
                    TextBoxKundennummer.Text = result
                    '  belsaro Zugang der Liste hinzufügen
                    zl.Add(New belsaro24zugang(TextBoxBenutzername.Text, TextBoxPasswort.Text, TextBoxKundennummer.Text, TextBoxName.Text, ""))
                    ' Liste speichern
                    belsaro24ZugangsdatenlisteSpeichern(zl)
                    ' ListView Neu einlesen, damit der neue Eintrag angezeigt wird
                    Call ZugaengeEinlesen()
                    ' Textfelder löschen
                    TextBoxBenutzername.Text = ""
                    TextBoxKundennummer.Text = ""
                    TextBoxName.Text = ""
                    TextBoxPasswort.Text = ""
            End Select
        Catch ex As Exception
            ' Network or service errors from getCustomerId are shown as a message, and zl stays
            ' unchanged.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same steps and the same orderSystemBelgium service class as the routine above, for the plain
    ''' "Belgien" country code.
    ''' </summary>
    Private Sub zugangHinzufuegenBelgien()
        Dim syncTest As New ws_belsaro24_be_OrderSystem.orderSystemBelgium
        Try
            If My.Settings.ProxyBetriebAn = True Then
                Dim wp As System.Net.IWebProxy
                If My.Settings.ProxyStandardUebernehmen = True Then
                    wp = System.Net.WebRequest.DefaultWebProxy()
                Else
                    wp = New System.Net.WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)
                    If My.Settings.ProxyBenutzerdatenAn = True Then
                        Dim PasswortEntschluesselt As String = String.Empty
                        Try
                            Dim pw As New passwordcrypt("PLACEHOLDER_CRYPT_KEY")
                            PasswortEntschluesselt = pw.passwortentschluesseln(My.Settings.ProxyPasswort)
                        Catch ex As Exception
                            PasswortEntschluesselt = String.Empty
                        End Try
                        If My.Settings.ProxyDomaen <> "" Then
                            wp.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, PasswortEntschluesselt, My.Settings.ProxyDomaen)
                        Else
                            wp.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, PasswortEntschluesselt)
                        End If
                    End If
                End If
                syncTest.Proxy = wp
            End If
        Catch
        End Try
        Try
            ' Abfrage an BELSARO stellen
            Dim result As String = syncTest.getCustomerId(TextBoxBenutzername.Text, TextBoxPasswort.Text)
            ' The same rejection words apply: "no access" or "false" shows the check-credentials
            ' message, and anything else is stored as the customer number.
            Select Case result
                Case "no access"
                    MsgBox(lang_messages_BitteZugangsdatenPruefen)
                Case "false"
                    MsgBox(lang_messages_BitteZugangsdatenPruefen)
                Case Else
                    TextBoxKundennummer.Text = result
                    '  belsaro Zugang der Liste hinzufügen
                    zl.Add(New belsaro24zugang(TextBoxBenutzername.Text, TextBoxPasswort.Text, TextBoxKundennummer.Text, TextBoxName.Text, ""))
                    ' Liste speichern
                    belsaro24ZugangsdatenlisteSpeichern(zl)
                    ' ListView Neu einlesen, damit der neue Eintrag angezeigt wird
                    Call ZugaengeEinlesen()
                    ' Textfelder löschen
                    TextBoxBenutzername.Text = ""
                    TextBoxKundennummer.Text = ""
                    TextBoxName.Text = ""
                    TextBoxPasswort.Text = ""
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Same flow as the Belgian routines, but the customer number comes from getCustomerId on
    ''' orderSystemGriechenland.
    ''' </summary>
    Private Sub zugangHinzufuegenGriechenland()
        Dim syncTest As New ws_belsaro24_gr_OrderSystem.orderSystemGriechenland
        Try
            If My.Settings.ProxyBetriebAn = True Then
                Dim wp As System.Net.IWebProxy
                If My.Settings.ProxyStandardUebernehmen = True Then
                    wp = System.Net.WebRequest.DefaultWebProxy()
                Else
                    wp = New System.Net.WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)
                    If My.Settings.ProxyBenutzerdatenAn = True Then
                        Dim PasswortEntschluesselt As String = String.Empty
                        Try
                            Dim pw As New passwordcrypt("PLACEHOLDER_CRYPT_KEY")
                            PasswortEntschluesselt = pw.passwortentschluesseln(My.Settings.ProxyPasswort)
                        Catch ex As Exception
                            PasswortEntschluesselt = String.Empty
                        End Try
                        If My.Settings.ProxyDomaen <> "" Then
                            wp.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, PasswortEntschluesselt, My.Settings.ProxyDomaen)
                        Else
                            wp.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, PasswortEntschluesselt)
                        End If
                    End If
                End If
                syncTest.Proxy = wp
            End If
        Catch
        End Try
        Try
            ' Abfrage an BELSARO stellen
            Dim result As String = syncTest.getCustomerId(TextBoxBenutzername.Text, TextBoxPasswort.Text)
            ' Rejection is recognised only by the exact strings "no access" and "false"; any other
            ' reply becomes the customer number.
            Select Case result
                Case "no access"
                    MsgBox(lang_messages_BitteZugangsdatenPruefen)
                Case "false"
                    MsgBox(lang_messages_BitteZugangsdatenPruefen)
                Case Else
                    TextBoxKundennummer.Text = result
                    '  belsaro Zugang der Liste hinzufügen
                    zl.Add(New belsaro24zugang(TextBoxBenutzername.Text, TextBoxPasswort.Text, TextBoxKundennummer.Text, TextBoxName.Text, ""))
                    ' Liste speichern
                    belsaro24ZugangsdatenlisteSpeichern(zl)
                    ' ListView Neu einlesen, damit der neue Eintrag angezeigt wird
                    Call ZugaengeEinlesen()
                    ' Textfelder löschen
                    TextBoxBenutzername.Text = ""
                    TextBoxKundennummer.Text = ""
                    TextBoxName.Text = ""
                    TextBoxPasswort.Text = ""
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow against orderSystemNiederlande. The dispatcher also routes the "Tschechien" code
    ''' here.
    ''' </summary>
    Private Sub zugangHinzufuegenNiederlande()
        Dim syncTest As New ws_belsaro24_nl_OrderSystem.orderSystemNiederlande
        Try
            If My.Settings.ProxyBetriebAn = True Then
                Dim wp As System.Net.IWebProxy
                If My.Settings.ProxyStandardUebernehmen = True Then
                    wp = System.Net.WebRequest.DefaultWebProxy()
                Else
                    wp = New System.Net.WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)
                    If My.Settings.ProxyBenutzerdatenAn = True Then
                        Dim PasswortEntschluesselt As String = String.Empty
                        Try
                            Dim pw As New passwordcrypt("PLACEHOLDER_CRYPT_KEY")
                            PasswortEntschluesselt = pw.passwortentschluesseln(My.Settings.ProxyPasswort)
                        Catch ex As Exception
                            PasswortEntschluesselt = String.Empty
                        End Try
                        If My.Settings.ProxyDomaen <> "" Then
                            wp.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, PasswortEntschluesselt, My.Settings.ProxyDomaen)
                        Else
                            wp.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, PasswortEntschluesselt)
                        End If
                    End If
                End If
                syncTest.Proxy = wp
            End If
        Catch
        End Try
        Try
            ' Abfrage an BELSARO stellen
            Dim result As String = syncTest.getCustomerId(TextBoxBenutzername.Text, TextBoxPasswort.Text)
            ' "no access" and "false" trigger the message; every other reply is stored as the
            ' customer number and the fields are cleared.
            Select Case result
                Case "no access"
                    MsgBox(lang_messages_BitteZugangsdatenPruefen)
                Case "false"
                    MsgBox(lang_messages_BitteZugangsdatenPruefen)
                Case Else
                    TextBoxKundennummer.Text = result
                    '  belsaro Zugang der Liste hinzufügen
                    zl.Add(New belsaro24zugang(TextBoxBenutzername.Text, TextBoxPasswort.Text, TextBoxKundennummer.Text, TextBoxName.Text, ""))
                    ' Liste speichern
                    belsaro24ZugangsdatenlisteSpeichern(zl)
                    ' ListView Neu einlesen, damit der neue Eintrag angezeigt wird
                    Call ZugaengeEinlesen()
                    ' Textfelder löschen
                    TextBoxBenutzername.Text = ""
                    TextBoxKundennummer.Text = ""
                    TextBoxName.Text = ""
                    TextBoxPasswort.Text = ""
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the Netherlands routine, and it queries getCustomerId through the same
    ''' orderSystemNiederlande service class.
    ''' </summary>
    Private Sub zugangHinzufuegenItalien()
        Dim syncTest As New ws_belsaro24_nl_OrderSystem.orderSystemNiederlande
        Try
            If My.Settings.ProxyBetriebAn = True Then
                Dim wp As System.Net.IWebProxy
                If My.Settings.ProxyStandardUebernehmen = True Then
                    wp = System.Net.WebRequest.DefaultWebProxy()
                Else
                    wp = New System.Net.WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)
                    If My.Settings.ProxyBenutzerdatenAn = True Then
                        Dim PasswortEntschluesselt As String = String.Empty
                        Try
                            Dim pw As New passwordcrypt("PLACEHOLDER_CRYPT_KEY")
                            PasswortEntschluesselt = pw.passwortentschluesseln(My.Settings.ProxyPasswort)
                        Catch ex As Exception
                            PasswortEntschluesselt = String.Empty
                        End Try
                        If My.Settings.ProxyDomaen <> "" Then
                            wp.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, PasswortEntschluesselt, My.Settings.ProxyDomaen)
                        Else
                            wp.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, PasswortEntschluesselt)
                        End If
                    End If
                End If
                syncTest.Proxy = wp
            End If
        Catch
        End Try
        Try
            ' Abfrage an BELSARO stellen
            Dim result As String = syncTest.getCustomerId(TextBoxBenutzername.Text, TextBoxPasswort.Text)
            ' Replies are read the same way as in the other country routines: two rejection words,
            ' and any other text is the customer number.
            Select Case result
                Case "no access"
                    MsgBox(lang_messages_BitteZugangsdatenPruefen)
                Case "false"
                    MsgBox(lang_messages_BitteZugangsdatenPruefen)
                Case Else
                    TextBoxKundennummer.Text = result
                    '  belsaro Zugang der Liste hinzufügen
                    zl.Add(New belsaro24zugang(TextBoxBenutzername.Text, TextBoxPasswort.Text, TextBoxKundennummer.Text, TextBoxName.Text, ""))
                    ' Liste speichern
                    belsaro24ZugangsdatenlisteSpeichern(zl)
                    ' ListView Neu einlesen, damit der neue Eintrag angezeigt wird
                    Call ZugaengeEinlesen()
                    ' Textfelder löschen
                    TextBoxBenutzername.Text = ""
                    TextBoxKundennummer.Text = ""
                    TextBoxName.Text = ""
                    TextBoxPasswort.Text = ""
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Body matches the Netherlands routine step for step, including the orderSystemNiederlande
    ''' service class.
    ''' </summary>
    Private Sub zugangHinzufuegenTschechien()
        Dim syncTest As New ws_belsaro24_nl_OrderSystem.orderSystemNiederlande
        Try
            If My.Settings.ProxyBetriebAn = True Then
                Dim wp As System.Net.IWebProxy
                If My.Settings.ProxyStandardUebernehmen = True Then
                    wp = System.Net.WebRequest.DefaultWebProxy()
                Else
                    wp = New System.Net.WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)
                    If My.Settings.ProxyBenutzerdatenAn = True Then
                        Dim PasswortEntschluesselt As String = String.Empty
                        Try
                            Dim pw As New passwordcrypt("PLACEHOLDER_CRYPT_KEY")
                            PasswortEntschluesselt = pw.passwortentschluesseln(My.Settings.ProxyPasswort)
                        Catch ex As Exception
                            PasswortEntschluesselt = String.Empty
                        End Try
                        If My.Settings.ProxyDomaen <> "" Then
                            wp.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, PasswortEntschluesselt, My.Settings.ProxyDomaen)
                        Else
                            wp.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, PasswortEntschluesselt)
                        End If
                    End If
                End If
                syncTest.Proxy = wp
            End If
        Catch
        End Try
        Try
            ' Abfrage an BELSARO stellen
            Dim result As String = syncTest.getCustomerId(TextBoxBenutzername.Text, TextBoxPasswort.Text)
            ' "no access" and "false" show the message; any other reply is stored as the customer
            ' number.
            Select Case result
                Case "no access"
                    MsgBox(lang_messages_BitteZugangsdatenPruefen)
                Case "false"
                    MsgBox(lang_messages_BitteZugangsdatenPruefen)
                Case Else
                    TextBoxKundennummer.Text = result
                    '  belsaro Zugang der Liste hinzufügen
                    zl.Add(New belsaro24zugang(TextBoxBenutzername.Text, TextBoxPasswort.Text, TextBoxKundennummer.Text, TextBoxName.Text, ""))
                    ' Liste speichern
                    belsaro24ZugangsdatenlisteSpeichern(zl)
                    ' ListView Neu einlesen, damit der neue Eintrag angezeigt wird
                    Call ZugaengeEinlesen()
                    ' Textfelder löschen
                    TextBoxBenutzername.Text = ""
                    TextBoxKundennummer.Text = ""
                    TextBoxName.Text = ""
                    TextBoxPasswort.Text = ""
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Removes the first selected account from zl, saves the list and rebuilds the view.
    ''' </summary>
    Private Sub LinkLabelDelete_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelDelete.LinkClicked
        ' Any error while removing, saving or reloading is swallowed without a message.
        Try
            ' Only the first selected item is removed. The save and reload below run even with no
            ' selection, which writes the unchanged list back.
            If ListViewZugaenge.SelectedItems.Count > 0 Then
                For Each z As belsaro24zugang In zl
                    ' Matching uses reference identity with the Tag object, which works because
                    ' ZugaengeEinlesen set each Tag to the very object held in zl.
                    If z Is CType(ListViewZugaenge.SelectedItems.Item(0).Tag, belsaro24zugang) Then
                        zl.Remove(z)
                        ' Leaving the loop right after Remove is required, because continuing a
                        ' For Each over a List after it changed raises an
                        ' InvalidOperationException.
                        Exit For
                    End If
                Next
            End If
            ' Liste speichern
            belsaro24ZugangsdatenlisteSpeichern(zl)
            ' ListView Neu einlesen
            Call ZugaengeEinlesen()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Starts a drag with the left button by recording the form's position and the cursor's screen
    ''' position.
    ''' </summary>
    Private Sub ToolStrip1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToolStrip1.MouseDown
        If (e.Button = Windows.Forms.MouseButtons.Left) Then
            Me.StartLocation = Me.Location
            ' e.X and e.Y are tool-strip coordinates converted as if they were form coordinates.
            ' The same offset appears in every conversion, so it cancels out in the difference
            ' taken in MouseMove.
            Me.StartDragLocation = Me.PointToScreen(New Point(e.X, e.Y))
        End If
    End Sub

    ''' <summary>
    ''' Moves the form by how far the cursor has travelled since MouseDown, while the left button is
    ''' held.
    ''' </summary>
    Private Sub ToolStrip1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToolStrip1.MouseMove
        If (e.Button = Windows.Forms.MouseButtons.Left) Then
            Dim CurrentLocation As New Point(e.X, e.Y)
            CurrentLocation = Me.PointToScreen(CurrentLocation)
            ' Example: form at (100,100), drag start at screen (150,110), cursor now at (170,130).
            ' The form moves to (100+170-150, 100+130-110) = (120,120).
            Me.Location = New Point(StartLocation.X + CurrentLocation.X - StartDragLocation.X, StartLocation.Y + CurrentLocation.Y - StartDragLocation.Y)
        End If
    End Sub
    ''' <summary>
    ''' Second drag handle; it writes the same two fields as ToolStrip1, so either strip can start a
    ''' drag.
    ''' </summary>
    Private Sub ToolStrip2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToolStrip2.MouseDown
        If (e.Button = Windows.Forms.MouseButtons.Left) Then
            Me.StartLocation = Me.Location
            Me.StartDragLocation = Me.PointToScreen(New Point(e.X, e.Y))
        End If
    End Sub

    ''' <summary>
    ''' Same movement formula as the ToolStrip1 handler, based on the positions recorded by
    ''' whichever strip started the drag.
    ''' </summary>
    Private Sub ToolStrip2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToolStrip2.MouseMove
        If (e.Button = Windows.Forms.MouseButtons.Left) Then
            Dim CurrentLocation As New Point(e.X, e.Y)
            CurrentLocation = Me.PointToScreen(CurrentLocation)
            Me.Location = New Point(StartLocation.X + CurrentLocation.X - StartDragLocation.X, StartLocation.Y + CurrentLocation.Y - StartDragLocation.Y)
        End If
    End Sub

    ''' <summary>
    ''' Pressing Enter in the password box adds the account as if the add button had been clicked.
    ''' In role-00 mode this box is hidden, so only the button starts an add there.
    ''' </summary>
    Private Sub TextBoxPasswort_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxPasswort.KeyUp
        If e.KeyCode = Keys.Enter Then
            ' The button is passed as sender so the call matches a real click; the handler itself
            ' uses neither argument.
            Call ButtonHinzufuegen_Click(ButtonHinzufuegen, EventArgs.Empty)
        End If
    End Sub

    Private Sub TextBoxPasswortRolle00_TextChanged(sender As Object, e As EventArgs) Handles TextBoxPasswortRolle00.TextChanged
        ' Every keystroke updates the setting at once, and the Close handler and the role-00 add
        ' routine read the current value from there.
        My.Settings.RolleNullNullPasswort = TextBoxPasswortRolle00.Text
    End Sub
End Class
