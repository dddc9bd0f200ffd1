' Lets the user pick a saved order proposal from a local template folder, delete one, or first
' download proposals from the order web service into that folder. The folder is scanned into
' RowBestellvorschlag rows, which are shown in ListView1 with each row object kept in its item's
' Tag. A choice stores the file path and a delete flag in fields that the caller reads through the
' two read-only properties once the form has closed. Each download path builds the service client
' with optional proxy settings, fetches a semicolon-separated name list, saves each decoded file
' inside the folder and rescans. A second pair of methods resolves scanned positions into articles
' through the article filter and online lookups.
Imports BelriLin.OrderFunktionen
Imports BelriLin.ws_lorvinix_OrderV1
Imports System.Net
Imports System.Xml
Imports System.IO

''' <summary>
''' Borderless-style selection form: the tool strips act as drag handles, and the result is handed
''' back only through AusgewaehlteDateiPfad and Bestellvorschlag_Loeschen.
''' </summary>
Public Class BestellvorschlagAuswaehlen
    ''' <summary>
    ''' Full path of the chosen proposal; String.Empty means nothing was chosen, which is what the
    ''' cancel button and every rescan leave behind.
    ''' </summary>
    Private _ausgewaehlteDatei As String
    ''' <summary>
    ''' Set to True only by ButtonLadenUndLoeschen_Click; the form itself does not delete the file
    ''' for this flag, it only reports it through Bestellvorschlag_Loeschen.
    ''' </summary>
    Private _BestellvorschlagLoeschen As Boolean = False
    ''' <summary>
    ''' Form position when a left-button drag on a tool strip began; paired with StartDragLocation
    ''' by the MouseMove handlers.
    ''' </summary>
    Protected StartLocation As Point
    ''' <summary>
    ''' Screen coordinates of the mouse when the drag began, so movement can be measured as an
    ''' offset from this point.
    ''' </summary>
    Protected StartDragLocation As Point

    ''' <summary>
    ''' Cancel: the path is cleared before closing so the caller sees no selection even if a row was
    ''' highlighted.
    ''' </summary>
    Private Sub ToolStripButton1_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton1.Click
        _ausgewaehlteDatei = String.Empty
        Close()
    End Sub


    ''' <summary>
    ''' Copies the localized captions from languageModule onto the buttons; it runs first in Load so
    ''' every later message uses the same language module.
    ''' </summary>
    Private Sub spracheLaden()
        ButtonOnlineBestellvorschlagLaden.Text = languageModule.lang_bestellvorschlagForm_button_name_onlineScanBestellvorschlaegeLaden
        ToolStripButton2.Text = languageModule.lang_bestellvorschlagForm_button_name_bestellvorschlaegeLoeschen
        ButtonLadenUndLoeschen.Text = languageModule.lang_bestellvorschlagForm_button_name_ladenUndLoeschen
        ButtonWeiter.Text = languageModule.lang_bestellvorschlagForm_button_name_nurLaden

    End Sub
    ''' <summary>
    ''' Hides the online buttons depending on LaenderModul.LaenderKennzeichen; for any key not
    ''' listed, the designer visibility stays unchanged, so both buttons remain as designed.
    ''' </summary>
    Private Sub LaenderEinstallungenLaden()
        Select Case LaenderModul.LaenderKennzeichen

            Case "Deutschland"
                ButtonOnlineBestellvorschlagLaden.Visible = False
            Case "DeutschlandThemenShopMontage"
                ButtonOnlineBestellvorschlagLaden.Visible = False
            Case "BelgienSylevio"
                ButtonOnlineBestellvorschlagLaden.Visible = False
                ' For these four keys the combined download button is hidden as well as the
                ' scan-only one.
                ToolStripButton3.Visible = False
            Case "Belgien"
                ButtonOnlineBestellvorschlagLaden.Visible = False
                ToolStripButton3.Visible = False
            Case "Tschechien"
                ButtonOnlineBestellvorschlagLaden.Visible = False
                ToolStripButton3.Visible = False
            Case "Italien"
                ButtonOnlineBestellvorschlagLaden.Visible = False
                ToolStripButton3.Visible = False
            Case Else

        End Select
    End Sub
    ''' <summary>
    ''' Order matters: captions and visibility are set before the list is built, and the delete flag
    ''' is reset last so a reused form instance starts without a pending delete.
    ''' </summary>
    Private Sub BestellvorschlagAuswaehlen_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        spracheLaden()
        LaenderEinstallungenLaden()
        AuflistungStarten()
        _BestellvorschlagLoeschen = False
    End Sub

    ''' <summary>
    ''' Rebuilds the list from disk each time it is called, so after a delete or download the view
    ''' matches the folder; it also clears the stored selection path.
    ''' </summary>
    Private Sub AuflistungStarten()
        Dim auflistung As List(Of RowBestellvorschlag)
        auflistung = BestellvorschlaegeAuflisten()
        ListView1.View = View.Details
        ListView1.Columns.Clear()
        ListView1.Columns.Add(languageModule.lang_bestellvorschlagForm_datagrid_column_name_name, 300, HorizontalAlignment.Left)
        ListView1.Columns.Add(languageModule.lang_bestellvorschlagForm_datagrid_column_name_erstellungsdatum, 140, HorizontalAlignment.Right)
        ListView1.Columns.Add(languageModule.lang_bestellvorschlagForm_datagrid_column_name_anzahlDerPositionen, 130, HorizontalAlignment.Right)
        ' Width 0 keeps the file path in the row without showing it; the Tag, not this column, is
        ' what later code reads.
        ListView1.Columns.Add(languageModule.lang_bestellvorschlagForm_datagrid_column_name_Dateipfad, 0, HorizontalAlignment.Right)
        Dim counter As Integer
        ListView1.Items.Clear()
        ' Runs backwards, so rows appear in the reverse of the order the folder scan produced; for
        ' scanned files A, B, C the list shows C, B, A.
        For counter = auflistung.Count - 1 To 0 Step -1
            Dim neueZeile As ListViewItem


            neueZeile = ListView1.Items.Add(auflistung(counter).Name)
            neueZeile.SubItems.Add(auflistung(counter).Erstellungsdatum)
            neueZeile.SubItems.Add(auflistung(counter).AnzahlPositionen)
            neueZeile.SubItems.Add(auflistung(counter).DateiPfad)

            ' The whole RowBestellvorschlag is kept in the Tag so BestellvorschlagLaden and the
            ' private BestellvorschlagLoeschen can get the path back from the selected item.
            neueZeile.Tag = auflistung(counter)

        Next
        _ausgewaehlteDatei = String.Empty
    End Sub

    ''' <summary>
    ''' Reads every file in the template folder and builds one row per recognised proposal; two
    ''' formats are understood, told apart only by the file extension, in any letter case.
    ''' </summary>
    Private Function BestellvorschlaegeAuflisten() As List(Of RowBestellvorschlag)
        Dim resultliste As New List(Of RowBestellvorschlag)()
        ' An unreadable file or a missing header element skips only that file, and the scan goes
        ' on with the next one. A missing folder gives an empty list.
        Try
            ' The folder path is concatenated from settings and the customer number with a single
            ' backslash after OrdnerStamm; the other settings must bring their own separators. The
            ' same expression is used by both download methods, so they write where this scan
            ' reads.
            Dim verzAuftragsstamm As New DirectoryInfo(My.Settings.OrdnerStamm & "\" & BELSAROKundennummer & My.Settings.OrdnerBestellungenStamm & My.Settings.OrdnerBestellungenVorlage)
            If verzAuftragsstamm.Exists Then
                For Each HeaderFile As System.IO.FileInfo In verzAuftragsstamm.GetFiles
                    Try
                    ' .XML files carry name, creation date and position count as child elements of
                    ' root/headerInformation.
                    If HeaderFile.Extension.ToUpper = ".XML" Then
                        'Adresse aus Order laden
                        Dim xmlman As IEnumerable(Of XElement) = XDocument.Load(HeaderFile.FullName).Elements("root").Elements("headerInformation").[Select](Function(xt) xt)
                        Dim NameHeader As String = String.Empty
                        Dim ErstellungsdatumHeader As String = String.Empty
                        Dim AnzahlPositionenHeader As String = String.Empty
                        ' With several headerInformation elements, each one overwrites the values,
                        ' so the last one wins.
                        For Each node As XElement In xmlman
                            NameHeader = node.Element("name").Value
                            ErstellungsdatumHeader = node.Element("creationDate").Value
                            AnzahlPositionenHeader = node.Element("quantityPositions").Value
                        Next
                        ' A file whose name comes out empty is not listed, even if it parsed.
                        If NameHeader.Length > 0 Then
                            resultliste.Add(New RowBestellvorschlag(NameHeader, ErstellungsdatumHeader, AnzahlPositionenHeader, HeaderFile.FullName))
                        End If
                    ElseIf HeaderFile.Extension.ToUpper = ".BELSARO" Then
                        'Adresse aus Order laden
                        Dim xmlman As IEnumerable(Of XElement) = XDocument.Load(HeaderFile.FullName).Elements("root").Elements("Header").[Select](Function(xt) xt)
                        Dim NameHeader As String = String.Empty
                        Dim ErstellungsdatumHeader As String = String.Empty
                        Dim AnzahlPositionenHeader As String = String.Empty
                        For Each node As XElement In xmlman
                            ' The name is built in attribute order: Kommission is appended as is
                            ' and Name1 with a " - " prefix, so Kommission "K1" followed by Name1
                            ' "N1" gives "K1 - N1", while the reverse order gives " - N1K1".
                            For Each attribute In node.Attributes()
                                Select Case attribute.Name.ToString
                                    Case "Name1"
                                        NameHeader &= " - " & attribute.Value
                                    Case "Kommission"
                                        NameHeader &= attribute.Value
                                End Select

                            Next
                        Next
                        If NameHeader.Length > 0 Then
                            resultliste.Add(New RowBestellvorschlag(NameHeader, ErstellungsdatumHeader, AnzahlPositionenHeader, HeaderFile.FullName))
                        End If
                    End If
                    Catch
                    End Try
                Next

            End If


        Catch ex As Exception


        End Try
        Return resultliste
    End Function

    ''' <summary>
    ''' Plain load: the path is stored, the delete flag is explicitly False, and the form closes;
    ''' without a selection it stays open and shows a message.
    ''' </summary>
    Private Sub ButtonWeiter_Click(sender As System.Object, e As System.EventArgs) Handles ButtonWeiter.Click
        'Bestellvorschlag laden 
        If BestellvorschlagLaden() Then
            _BestellvorschlagLoeschen = False
            Close()
        Else
            MsgBox(languageModule.lang_messages_BestellvorschlagKonnteNichtGeladenWerden)
        End If
    End Sub

    ''' <summary>
    ''' Succeeds only when at least one row is selected; only the first selected item is used, and
    ''' its Tag must be the RowBestellvorschlag stored by AuflistungStarten, otherwise the cast
    ''' fails and False is returned.
    ''' </summary>
    Private Function BestellvorschlagLaden() As Boolean
        Dim result As Boolean = False

        Try
            If ListView1.SelectedItems.Count > 0 Then
                Dim bestellvorschlag As RowBestellvorschlag = CType(ListView1.SelectedItems(0).Tag, RowBestellvorschlag)
                _ausgewaehlteDatei = bestellvorschlag.DateiPfad
                result = True
            End If
           
        Catch

            result = False
        End Try

        Return result
    End Function

    ''' <summary>
    ''' Read by the caller after the form closes; empty when the user cancelled or never confirmed a
    ''' row.
    ''' </summary>
    Public ReadOnly Property AusgewaehlteDateiPfad() As String
        Get
            Return _ausgewaehlteDatei
        End Get
    End Property

    ''' <summary>
    ''' True only when the user chose load-and-delete; the caller decides what to do with the file.
    ''' </summary>
    Public ReadOnly Property Bestellvorschlag_Loeschen() As Boolean
        Get
            Return _BestellvorschlagLoeschen
        End Get
    End Property
    ''' <summary>
    ''' Deletes the selected proposal file from disk immediately and refreshes the list; the message
    ''' is shown only when the deletion throws.
    ''' </summary>
    Private Sub ToolStripButton2_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton2.Click
        'Bestellvorschlag loschen
        If Not BestellvorschlagLoeschen() Then
            MsgBox(languageModule.lang_messages_BestellvorschlagKonnteNichtGeloeschtWerden)
        End If
    End Sub
    ''' <summary>
    ''' With no row selected nothing is deleted and the result is still True; a failing File.Delete
    ''' skips the refresh and returns False.
    ''' </summary>
    Private Function BestellvorschlagLoeschen() As Boolean
        Dim result As Boolean = False

        Try
            If ListView1.SelectedItems.Count > 0 Then
                Dim bestellvorschlag As RowBestellvorschlag = CType(ListView1.SelectedItems(0).Tag, RowBestellvorschlag)
                File.Delete(bestellvorschlag.DateiPfad)
                AuflistungStarten()
            End If
            result = True

        Catch

            result = False
        End Try

        Return result
    End Function

    ''' <summary>
    ''' Public variant for callers that already have a path, for example the one returned by
    ''' AusgewaehlteDateiPfad; a path that does not exist counts as success.
    ''' </summary>
    Public Function BestellvorschlagLoeschen(DateiPfad As String) As Boolean
        Dim result As Boolean = False

        Try
            Dim fileinfo As New FileInfo(DateiPfad)
            If fileinfo.Exists Then
                File.Delete(DateiPfad)
            End If

            result = True

        Catch

            result = False
        End Try

        Return result
    End Function

    ''' <summary>
    ''' Same behaviour as ButtonWeiter: a double-click loads without delete.
    ''' </summary>
    Private Sub ListView1_DoubleClick(sender As System.Object, e As System.EventArgs) Handles ListView1.DoubleClick
        If BestellvorschlagLaden() Then
            _BestellvorschlagLoeschen = False
            Close()
        Else
            MsgBox(languageModule.lang_messages_BestellvorschlagKonnteNichtGeladenWerden)
        End If
    End Sub


    ''' <summary>
    ''' Remembers where the form and the mouse were when a left-button drag on the upper tool strip
    ''' starts.
    ''' </summary>
    Private Sub ToolStrip1_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles ToolStrip1.MouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            StartLocation = Me.Location
            StartDragLocation = Me.PointToScreen(New Point(e.X, e.Y))
        End If
    End Sub

    ''' <summary>
    ''' Moves the form by the mouse offset since MouseDown: form at (100,100), press at screen
    ''' (150,110), mouse now at (170,130) gives a new location of (120,120).
    ''' </summary>
    Private Sub ToolStrip1_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles ToolStrip1.MouseMove
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            Dim NewDragLocation As Point = New Point(e.X, e.Y)
            ' Converted to screen coordinates because e.X and e.Y are relative to the tool strip,
            ' which moves with the form.
            NewDragLocation = Me.PointToScreen(NewDragLocation)
            Me.Location = New Point((StartLocation.X + NewDragLocation.X - StartDragLocation.X), (StartLocation.Y + NewDragLocation.Y - StartDragLocation.Y))
        End If
    End Sub

    ''' <summary>
    ''' Second tool strip, same drag handling as ToolStrip1 and sharing the same two start fields.
    ''' </summary>
    Private Sub ToolStrip2_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles ToolStrip2.MouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            StartLocation = Me.Location
            StartDragLocation = Me.PointToScreen(New Point(e.X, e.Y))
        End If
    End Sub

    Private Sub ToolStrip2_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles ToolStrip2.MouseMove
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            Dim NewDragLocation As Point = New Point(e.X, e.Y)
            NewDragLocation = Me.PointToScreen(NewDragLocation)
            Me.Location = New Point((StartLocation.X + NewDragLocation.X - StartDragLocation.X), (StartLocation.Y + NewDragLocation.Y - StartDragLocation.Y))
        End If
    End Sub

    ''' <summary>
    ''' Same as a plain load but sets the flag that Bestellvorschlag_Loeschen reports, so the caller
    ''' can remove the file after taking it over.
    ''' </summary>
    Private Sub ButtonLadenUndLoeschen_Click(sender As System.Object, e As System.EventArgs) Handles ButtonLadenUndLoeschen.Click
        'Bestellvorschlag laden und löschen
        If BestellvorschlagLaden() Then
            _BestellvorschlagLoeschen = True
            Close()
        Else
            MsgBox(languageModule.lang_messages_BestellvorschlagKonnteNichtGeladenWerden)
        End If
    End Sub

    ''' <summary>
    ''' Downloads every scan basket the service lists into the template folder, then rescans;
    ''' individual download failures are swallowed inside BestellvorschlagLaden(String), so the
    ''' refresh still happens.
    ''' </summary>
    Private Sub ButtonOnlineBestellvorschlagLaden_Click(sender As System.Object, e As System.EventArgs) Handles ButtonOnlineBestellvorschlagLaden.Click
        Dim liste As List(Of String)
        Try
            liste = BestellvorschlagListeLaden()
            For Each eintrag As String In liste
                BestellvorschlagLaden(eintrag)
            Next
            AuflistungStarten()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Asks the service for the names of the scan baskets of this customer number; on any failure
    ''' it returns an empty list rather than throwing.
    ''' </summary>
    Private Function BestellvorschlagListeLaden() As List(Of String)
        Dim resultliste As New List(Of String)
        Try
            Dim ws As New ws_lorvinix_OrderV1.belsaroTransOrder
            Try
                ' The proxy is only touched when proxy mode is on; otherwise the client keeps its
                ' own default.
                If My.Settings.ProxyBetriebAn Then
                    Dim proxyobject As IWebProxy
                    If My.Settings.ProxyStandardUebernehmen Then
                        proxyobject = WebRequest.DefaultWebProxy
                    Else
                        proxyobject = New WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)
                        ' A stored password that cannot be decrypted becomes an empty password
                        ' rather than stopping the request.
                        If My.Settings.ProxyBenutzerdatenAn Then
                            Dim pwstring As String = String.Empty
                            Try
                                Dim pwencrypt As New passwordcrypt("CRYPT_KEY_PLACEHOLDER")
                                pwstring = pwencrypt.passwortentschluesseln(My.Settings.ProxyPasswort)
                            Catch ex As Exception
                                pwstring = String.Empty
                            End Try
                            ' A domain is passed only when one is configured, choosing between the
                            ' two NetworkCredential constructors.
                            If My.Settings.ProxyDomaen <> "" Then
                                proxyobject.Credentials = New NetworkCredential(My.Settings.ProxyBenutzer, pwstring, My.Settings.ProxyDomaen)
                            Else
                                proxyobject.Credentials = New NetworkCredential(My.Settings.ProxyBenutzer, pwstring)
                            End If
                        End If

                    End If
                    ws.Proxy = proxyobject
                End If
            Catch

            End Try
            Dim Scanwarenkoerbe As String
            Scanwarenkoerbe = ws.ListBelsaro24OfflineScanWarenkoerbe("", "", "SERVICE_KEY_PLACEHOLDER", BELSAROKundennummer)
            Dim Scanarray() As String
            ' The service returns names joined by ";"; empty pieces are dropped, so "a;;b;" yields
            ' a and b.
            Scanarray = Split(Scanwarenkoerbe, ";")
            For i As Integer = 0 To Scanarray.Length - 1
                If Scanarray(i).Length > 0 Then
                    resultliste.Add(Scanarray(i))
                End If
            Next

        Catch
            ' Clears anything already collected, so a failure mid-way returns an empty list, never
            ' a partial one.
            resultliste.Clear()
        End Try

        Return resultliste
    End Function
    ''' <summary>
    ''' Same as BestellvorschlagListeLaden but lists the non-scan baskets through
    ''' ListBelsaro24OfflineWarenkoerbe.
    ''' </summary>
    Private Function BestellvorschlagListeLadenNichtScan() As List(Of String)
        Dim resultliste As New List(Of String)
        Try
            Dim ws As New ws_lorvinix_OrderV1.belsaroTransOrder
            Try
                If My.Settings.ProxyBetriebAn Then
                    Dim proxyobject As IWebProxy
                    If My.Settings.ProxyStandardUebernehmen Then
                        proxyobject = WebRequest.DefaultWebProxy
                    Else
                        proxyobject = New WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)
                        If My.Settings.ProxyBenutzerdatenAn Then
                            Dim pwstring As String = String.Empty
                            Try
                                Dim pwencrypt As New passwordcrypt("CRYPT_KEY_PLACEHOLDER")
                                pwstring = pwencrypt.passwortentschluesseln(My.Settings.ProxyPasswort)
                            Catch ex As Exception
                                pwstring = String.Empty
                            End Try
                            If My.Settings.ProxyDomaen <> "" Then
                                proxyobject.Credentials = New NetworkCredential(My.Settings.ProxyBenutzer, pwstring, My.Settings.ProxyDomaen)
                            Else
                                proxyobject.Credentials = New NetworkCredential(My.Settings.ProxyBenutzer, pwstring)
                            End If
                        End If

                    End If
                    ws.Proxy = proxyobject
                End If
            Catch

            End Try
            Dim WaKoerbe As String
            WaKoerbe = ws.ListBelsaro24OfflineWarenkoerbe("", "", "SERVICE_KEY_PLACEHOLDER", BELSAROKundennummer)
            Dim Scanarray() As String
            Scanarray = Split(WaKoerbe, ";")
            For i As Integer = 0 To Scanarray.Length - 1
                If Scanarray(i).Length > 0 Then
                    resultliste.Add(Scanarray(i))
                End If
            Next

        Catch
            resultliste.Clear()
        End Try

        Return resultliste
    End Function
    ''' <summary>
    ''' Downloads one scan basket by name and writes it into the template folder, creating the
    ''' folder first if needed; any failure is swallowed and leaves nothing written.
    ''' </summary>
    Private Sub BestellvorschlagLaden(Dateiname As String)
        Try
            Dim verzAuftragsstamm As New DirectoryInfo(My.Settings.OrdnerStamm & "\" & BELSAROKundennummer & My.Settings.OrdnerBestellungenStamm & My.Settings.OrdnerBestellungenVorlage)
            If Not verzAuftragsstamm.Exists Then
                verzAuftragsstamm.Create()
            End If

            Dim ws As New ws_lorvinix_OrderV1.belsaroTransOrder
            Try
                If My.Settings.ProxyBetriebAn Then
                    Dim proxyobject As IWebProxy
                    If My.Settings.ProxyStandardUebernehmen Then
                        proxyobject = WebRequest.DefaultWebProxy
                    Else
                        proxyobject = New WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)
                        If My.Settings.ProxyBenutzerdatenAn Then
                            Dim pwstring As String = String.Empty
                            Try
                                Dim pwencrypt As New passwordcrypt("CRYPT_KEY_PLACEHOLDER")
                                pwstring = pwencrypt.passwortentschluesseln(My.Settings.ProxyPasswort)
                            Catch ex As Exception
                                pwstring = String.Empty
                            End Try
                            If My.Settings.ProxyDomaen <> "" Then
                                proxyobject.Credentials = New NetworkCredential(My.Settings.ProxyBenutzer, pwstring, My.Settings.ProxyDomaen)
                            Else
                                proxyobject.Credentials = New NetworkCredential(My.Settings.ProxyBenutzer, pwstring)
                            End If
                        End If

                    End If
                    ws.Proxy = proxyobject
                End If
            Catch

            End Try
            Dim Scanwarenkoerbe As String
            ' The service returns the file content Base64-encoded; it is decoded with
            ' common.FromBase64 below before writing.
            Scanwarenkoerbe = ws.LoadBelsaro24OfflineScanWarenkorb("", "", "SERVICE_KEY_PLACEHOLDER", BELSAROKundennummer, Dateiname)
            Dim zielpfad As String = ZielpfadImOrdner(verzAuftragsstamm, Dateiname)
            ' A name that would resolve outside the template folder produces no file at all.
            If zielpfad Is Nothing Then
                Return
            End If
            Dim inhalt As String = common.FromBase64(Scanwarenkoerbe)
            ' StreamWriter on a path overwrites an existing file of the same name, so a repeated
            ' download replaces the earlier copy.
            Dim outputstreamtemp As New StreamWriter(zielpfad)
            outputstreamtemp.Write(inhalt)
            outputstreamtemp.Close()
            outputstreamtemp.Dispose()

        Catch
        End Try


    End Sub
    ''' <summary>
    ''' Non-scan counterpart of BestellvorschlagLaden(String), using LoadBelsaro24OfflineWarenkorb;
    ''' folder creation, path check and writing are the same.
    ''' </summary>
    Private Sub BestellvorschlagLadenNichtScan(Dateiname As String)
        Try
            Dim verzAuftragsstamm As New DirectoryInfo(My.Settings.OrdnerStamm & "\" & BELSAROKundennummer & My.Settings.OrdnerBestellungenStamm & My.Settings.OrdnerBestellungenVorlage)
            If Not verzAuftragsstamm.Exists Then
                verzAuftragsstamm.Create()
            End If

            Dim ws As New ws_lorvinix_OrderV1.belsaroTransOrder
            Try
                If My.Settings.ProxyBetriebAn Then
                    Dim proxyobject As IWebProxy
                    If My.Settings.ProxyStandardUebernehmen Then
                        proxyobject = WebRequest.DefaultWebProxy
                    Else
                        proxyobject = New WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)
                        If My.Settings.ProxyBenutzerdatenAn Then
                            Dim pwstring As String = String.Empty
                            Try
                                Dim pwencrypt As New passwordcrypt("CRYPT_KEY_PLACEHOLDER")
                                pwstring = pwencrypt.passwortentschluesseln(My.Settings.ProxyPasswort)
                            Catch ex As Exception
                                pwstring = String.Empty
                            End Try
                            If My.Settings.ProxyDomaen <> "" Then
                                proxyobject.Credentials = New NetworkCredential(My.Settings.ProxyBenutzer, pwstring, My.Settings.ProxyDomaen)
                            Else
                                proxyobject.Credentials = New NetworkCredential(My.Settings.ProxyBenutzer, pwstring)
                            End If
                        End If

                    End If
                    ws.Proxy = proxyobject
                End If
            Catch

            End Try
            Dim Scanwarenkoerbe As String
            Scanwarenkoerbe = ws.LoadBelsaro24OfflineWarenkorb("", "", "SERVICE_KEY_PLACEHOLDER", BELSAROKundennummer, Dateiname)
            Dim zielpfad As String = ZielpfadImOrdner(verzAuftragsstamm, Dateiname)
            If zielpfad Is Nothing Then
                Return
            End If
            Dim inhalt As String = common.FromBase64(Scanwarenkoerbe)
            Dim outputstreamtemp As New StreamWriter(zielpfad)
            outputstreamtemp.Write(inhalt)
            outputstreamtemp.Close()
            outputstreamtemp.Dispose()

        Catch
        End Try


    End Sub

    ''' <summary>
    ''' Joins the folder and a received file name and returns the full path only if it still lies
    ''' inside the folder, else Nothing. For folder C:\a\Vorlage, "x.xml" gives C:\a\Vorlage\x.xml,
    ''' while "..\x.xml" resolves to C:\a\x.xml and is refused.
    ''' </summary>
    Private Shared Function ZielpfadImOrdner(ordner As DirectoryInfo, Dateiname As String) As String
        ' The trailing separator keeps a sibling folder such as C:\a\Vorlage2 from passing the
        ' StartsWith test.
        Dim basis As String = ordner.FullName.TrimEnd(Path.DirectorySeparatorChar) & Path.DirectorySeparatorChar
        Dim ziel As String = Path.GetFullPath(ordner.FullName & "\" & Dateiname)
        If Not ziel.StartsWith(basis, StringComparison.OrdinalIgnoreCase) Then
            Return Nothing
        End If
        Return ziel
    End Function

    ''' <summary>
    ''' Reads root/Position elements from the document at the given location and adds each as an
    ''' order position on Startform, using the Artikel and Menge attributes.
    ''' </summary>
    Private Sub ArtikelImportieren(ByVal belsaro24OfflineKorbString As String)


        Try

            ' XDocument.Load treats the argument as a file path or URI, not as XML text.
            Dim results As IEnumerable(Of XElement) = XDocument.Load(belsaro24OfflineKorbString).Elements("root").Elements("Position").[Select](Function(xt) xt)

            For Each node As XElement In results

                Dim Artikelnummer As String = String.Empty
                Dim Menge As String = String.Empty

                For Each attribute In node.Attributes().[Select](Function(xta) xta)
                    Select Case attribute.Name
                        Case "Artikel"
                            Artikelnummer = attribute.Value
                        Case "Menge"
                            Menge = attribute.Value

                    End Select

                Next
                'Menge auf EINS usetzen falls eine ungültige Angabe gemacht wurde
                If Not IsNumeric(Menge) Then
                    Menge = "1"
                End If

                'Importeinstellung: Artikel aufgrund der Artikelnummer suchen
                'artikeldaten mit menge hinzufügen
                Dim importArtikel As Artikel = ArtikelAbfragen(Artikelnummer, CDbl(Menge))
                ' Each position is added and then saved with letzteOffeneBestellungSpeichern, so
                ' positions added before an error stay saved; the catch shows the message and
                ' skips the remaining positions.
                Startform.ArtikelPositionHinzufuegen(importArtikel.BELSAROArtikelnummer, importArtikel.Bezeichnung, importArtikel.Menge, importArtikel.Lieferantenartikelnummer, importArtikel.EAN, CStr(importArtikel.VPE), importArtikel.Mengeneinheit, importArtikel.Min, importArtikel.Max, importArtikel.Richtmenge, importArtikel.Lagerort, "")

                letzteOffeneBestellungSpeichern()
            Next
        Catch ex As Exception
            MsgBox(ex.Message)

        End Try

    End Sub


    ''' <summary>
    ''' Resolves a scanned number into one Artikel: local filter first, then the two online lookups,
    ''' then by the count of matches either a placeholder, the single hit, or a user choice.
    ''' </summary>
    Private Function ArtikelAbfragen(ByVal Artikelnummer As String, ByVal Menge As Double) As Artikel
        Try
            Dim resultartikelliste As New List(Of Artikel)
            Try
                ' The number is matched as a substring of EAN, producer number or BELSARO number,
                ' so several rows can match.
                Startform.BindingSourceFilter.Filter = String.Format("[EAN] LIKE '*{0}*' OR [Produzenten Artikelnummer] LIKE '*{0}*' OR [BELSARO Artikelnummer] LIKE '*{0}*'", Artikelnummer)
                ' Iterating the binding source walks only the rows left by the filter just set;
                ' rows that are not article rows, or fail to convert, are skipped one by one.
                For Each row As DataRowView In Startform.BindingSourceFilter
                    Try
                        If TypeOf row.Row Is dsLorvinixDB.ArtikelRow Then
                            Dim rowArtikel As dsLorvinixDB.ArtikelRow = CType(row.Row, dsLorvinixDB.ArtikelRow)
                            'Die Suchergebnisse werden hinzugefügt
                            resultartikelliste.Add(New Artikel(rowArtikel.BELSARO_Artikelnummer, rowArtikel.BezeichnungKurz, rowArtikel.EAN, rowArtikel.Produzenten_Artikelnummer, rowArtikel.Mengeneinheit, rowArtikel.Verpackungseinheit, rowArtikel.Artikelbild))
                        End If
                    Catch

                    End Try
                Next
            Catch

            End Try

            'Online suchen
            If resultartikelliste.Count < 1 And Artikelnummer.Length = 21 Then
                'Winkhaus Artikelnummer
                resultartikelliste = common.ArtikelAbrufenFuerWinkhausArtikel(Artikelnummer)
            End If
            ' Last fallback: the general information lookup, and every article it returns is
            ' stored in the local database so the next scan finds it locally.
            If resultartikelliste.Count < 1 Then

                'Suchergegbnisse erstellen
                resultartikelliste = ArtikelFunktionen.ArtikelInformationsAbfrage(Artikelnummer)
                For Each temparti As Artikel In resultartikelliste
                    Startform.ArtikelInDatenbankHinzufuegenMengeneinheitAlsKlartext(temparti)
                Next
            End If

            'Anhand der übergebenen Suchinformationen wird entweder nur ein Artikel zurückgegeben, es wird ein Auswahlfenster aufgerufen oder es werden leere Informationen mit der Suchnummer befüllt 
            Select Case resultartikelliste.Count
                ' No match: an article carrying only the scanned number and the given quantity is
                ' returned, so the position can still be added.
                Case 0
                    Dim exportartikel As New Artikel(Artikelnummer, "", "", "", "", 0, Menge)
                    Return exportartikel
                Case 1
                    If My.Settings.vpeScan Then
                        ' The quantity is turned into text, commas become dots and Val parses it,
                        ' which is culture independent: 2.5 shown as "2,5" becomes "2.5" and 2.5;
                        ' with vpeScan on and VPE 10 the result is 25.
                        resultartikelliste(0).Menge = Val(Replace(CType(Menge, String), ",", ".")) * resultartikelliste(0).VPE
                    Else
                        resultartikelliste(0).Menge = Val(Replace(CType(Menge, String), ",", "."))
                    End If

                    Return resultartikelliste(0)
                Case Else
                    ' Several matches: the user picks one in a modal dialog, and the quantity is
                    ' applied only when the dialog reports a selection.
                    Dim artikelauswahlfrm As New ArtikelauswahlMehrfachscan(resultartikelliste)
                    artikelauswahlfrm.ShowDialog()
                    If artikelauswahlfrm.ArtikelAusgewaehlt Then
                        If My.Settings.vpeScan Then
                            artikelauswahlfrm.AusgewaehlterArtikel.Menge = Val(Replace(CType(Menge, String), ",", ".")) * artikelauswahlfrm.AusgewaehlterArtikel.VPE
                        Else
                            artikelauswahlfrm.AusgewaehlterArtikel.Menge = Val(Replace(CType(Menge, String), ",", "."))
                        End If
                    End If

                    Return artikelauswahlfrm.AusgewaehlterArtikel
            End Select

        Catch
            ' Any unexpected error also yields the placeholder article with the scanned number, so
            ' callers always receive an Artikel from this path.
            Dim exportartikel As New Artikel(Artikelnummer, "", "", "", "", 0, Menge)
            Return exportartikel
        End Try
    End Function

    ''' <summary>
    ''' Fetches both the scan and the non-scan basket lists and downloads every entry, then rescans
    ''' once; a failed list simply contributes no files.
    ''' </summary>
    Private Sub ToolStripButton3_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton3.Click
        Dim liste As List(Of String)
        Try
            liste = BestellvorschlagListeLaden()
            For Each eintrag As String In liste
                BestellvorschlagLaden(eintrag)
            Next
            liste = BestellvorschlagListeLadenNichtScan()
            For Each eintrag As String In liste
                BestellvorschlagLadenNichtScan(eintrag)
            Next
            AuflistungStarten()
        Catch ex As Exception

        End Try
    End Sub
End Class
