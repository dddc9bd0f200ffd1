''' <summary>
''' A dialog that lists the kits offered by a web service as a checked list and saves the user's
''' selection back for the current customer number. On load it first fills the list with every
''' available kit and then ticks the ones already set for the customer, so the second step depends
''' on the first having filled the items. Each web call builds its own client and applies the same
''' proxy rules from the application settings. Saving sends the ticked names as one string, and
''' Aktualisieren reports afterwards whether a save with refresh succeeded.
''' </summary>
Public Class Bausatzauswahl
    Private _aktualisieren As Boolean
    Private _gespeichert As Boolean
    ''' <summary>
    ''' Aktualisieren starts false, so any way of closing other than a successful save-and-refresh
    ''' leaves it false.
    ''' </summary>
    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        _aktualisieren = False
    End Sub


    Private Sub Bausatzauswahl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both loads catch their own exceptions, so the cursor is reset even when a web call
        ' fails.
        Me.Cursor = Cursors.WaitCursor
        AlleVerfuegbarenBausaetzeLaden()
        ' This must run after the available kits are loaded, because it only ticks items already
        ' in the list.
        AlleEingestelltenBausaetzeLaden()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub AlleVerfuegbarenBausaetzeLaden()
        ' Any failure here leaves the list empty or partly filled; a message is shown and saving is disabled.
        Try
            Dim addlogosbausaetze As New ws_logs_Bausaetze.bausaetze
            Try
                ' With the default option the system's default web proxy is used; otherwise a
                ' proxy is built from the stored address and port, with credentials only when user
                ' data is switched on.
                If My.Settings.ProxyBetriebAn = True Then
                    Dim proxyobjekt As System.Net.IWebProxy
                    If My.Settings.ProxyStandardUebernehmen = True Then
                        proxyobjekt = System.Net.WebRequest.DefaultWebProxy
                    Else
                        proxyobjekt = New System.Net.WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)
                        If My.Settings.ProxyBenutzerdatenAn = True Then
                            Dim passwort As String = String.Empty
                            Try
                                ' The stored proxy password is decrypted here; if that throws, an
                                ' empty password is used and the request still goes ahead.
                                Dim kuerzel As New passwordcrypt("<PASSWORD_CRYPT_KEY>")
                                passwort = kuerzel.passwortentschluesseln(My.Settings.ProxyPasswort)
                            Catch ex As Exception
                                passwort = String.Empty
                            End Try
                            ' A domain is passed only when one is set, which selects the
                            ' three-argument or the two-argument NetworkCredential constructor.
                            If My.Settings.ProxyDomaen <> "" Then
                                proxyobjekt.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, passwort, My.Settings.ProxyDomaen)
                            Else
                                proxyobjekt.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, passwort)
                            End If
                        End If
                    End If
                    ' Any exception during proxy setup is swallowed by the surrounding Try, so the
                    ' web call below still runs, without this proxy assigned.
                    addlogosbausaetze.Proxy = proxyobjekt
                End If
            Catch ex As Exception
            End Try
            ' The reply is split on '|' and element 0 is skipped: for example, "x|A|B" adds A and
            ' B, while a reply with no '|' gives one element and adds nothing.
            Dim teile() As String = Split(addlogosbausaetze.GetAllPublicBausaetze("<WEBSERVICE_KEY>", common.BELSAROKundennummer), "|")
            Dim bausaetze As New List(Of String)
            If teile.Length >= 2 Then
                For i As Integer = 1 To teile.Length - 1
                    CheckedListBoxBausaetze.Items.Add(teile(i))
                Next
            End If
        Catch ex As Exception
            ButtonSpeichern.Enabled = False
            ButtonSpeichernUndAktualisieren.Enabled = False
            MsgBox("Fehler beim Laden der Bausätze! Bitte versuchen Sie es später noch einmal.")
        End Try
    End Sub

    Private Sub AlleEingestelltenBausaetzeLaden()
        Try
            ' This uses the same proxy setup as the available-kits load, on a separate client.
            Dim addlogosbausaetze As New ws_logs_Bausaetze.bausaetze
            Try
                If My.Settings.ProxyBetriebAn = True Then
                    Dim proxyobjekt As System.Net.IWebProxy
                    If My.Settings.ProxyStandardUebernehmen = True Then
                        proxyobjekt = System.Net.WebRequest.DefaultWebProxy
                    Else
                        proxyobjekt = New System.Net.WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)
                        If My.Settings.ProxyBenutzerdatenAn = True Then
                            Dim passwort As String = String.Empty
                            Try
                                Dim kuerzel As New passwordcrypt("<PASSWORD_CRYPT_KEY>")
                                passwort = kuerzel.passwortentschluesseln(My.Settings.ProxyPasswort)
                            Catch ex As Exception
                                passwort = String.Empty
                            End Try
                            If My.Settings.ProxyDomaen <> "" Then
                                proxyobjekt.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, passwort, My.Settings.ProxyDomaen)
                            Else
                                proxyobjekt.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, passwort)
                            End If
                        End If
                    End If
                    addlogosbausaetze.Proxy = proxyobjekt
                End If
            Catch ex As Exception
            End Try
            ' The reply is parsed the same way, skipping element 0; each remaining name is
            ' compared with every item, every equal item is ticked, and names not in the list are
            ' ignored.
            Dim teile() As String = Split(addlogosbausaetze.GetPublicCustomerBausaetze("<WEBSERVICE_KEY>", common.BELSAROKundennummer), "|")
            Dim bausaetze As New List(Of String)
            If teile.Length >= 2 Then
                For i As Integer = 1 To teile.Length - 1
                    For c As Integer = 0 To CheckedListBoxBausaetze.Items.Count - 1
                        If CheckedListBoxBausaetze.Items(c) = teile(i) Then
                            CheckedListBoxBausaetze.SetItemChecked(c, True)
                        End If
                    Next
                Next
            End If
        Catch ex As Exception
            ' The list keeps whatever was loaded, but both save buttons are disabled so a possibly
            ' incomplete selection cannot be sent.
            ButtonSpeichern.Enabled = False
            ButtonSpeichernUndAktualisieren.Enabled = False
            MsgBox("Fehler beim Laden der Bausätze! Bitte versuchen Sie es später noch einmal.")
        End Try
    End Sub

    Private Sub ButtonSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSpeichern.Click
        speichern()
        ' The dialog closes whatever the save result; a failure is reported only by the message
        ' inside speichern.
        Me.Close()
    End Sub

    Private Sub speichern()
        Me.Cursor = Cursors.WaitCursor
        ' The flag is reset first so that a failed or throwing save never leaves an earlier
        ' success behind.
        _gespeichert = False
        Try
            Dim addlogosbausaetze As New ws_logs_Bausaetze.bausaetze
            Try
                If My.Settings.ProxyBetriebAn = True Then
                    Dim proxyobjekt As System.Net.IWebProxy
                    If My.Settings.ProxyStandardUebernehmen = True Then
                        proxyobjekt = System.Net.WebRequest.DefaultWebProxy
                    Else
                        proxyobjekt = New System.Net.WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)
                        If My.Settings.ProxyBenutzerdatenAn = True Then
                            Dim passwort As String = String.Empty
                            Try
                                Dim kuerzel As New passwordcrypt("<PASSWORD_CRYPT_KEY>")
                                passwort = kuerzel.passwortentschluesseln(My.Settings.ProxyPasswort)
                            Catch ex As Exception
                                passwort = String.Empty
                            End Try
                            If My.Settings.ProxyDomaen <> "" Then
                                proxyobjekt.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, passwort, My.Settings.ProxyDomaen)
                            Else
                                proxyobjekt.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, passwort)
                            End If
                        End If
                    End If
                    addlogosbausaetze.Proxy = proxyobjekt
                End If
            Catch ex As Exception
            End Try
            ' Each ticked name gets a trailing ';': for example, A and B give "A;B;", and with
            ' nothing ticked an empty string is sent.
            Dim ausgewaehlt As String = String.Empty
            For i As Integer = 0 To Me.CheckedListBoxBausaetze.CheckedItems.Count - 1
                ausgewaehlt += Me.CheckedListBoxBausaetze.CheckedItems(i) & ";"
            Next
            Dim antwort As String = addlogosbausaetze.SetPublicCustomerBausaetze("<WEBSERVICE_KEY>", common.BELSAROKundennummer, ausgewaehlt)
            ' Only the exact reply "true" counts as success. If the call throws, the same message
            ' is shown and the dialog still closes.
            If antwort <> "true" Then
                MsgBox("Fehler beim speichern! Bitte versuchen Sie es später noch einmal.")
            Else
                _gespeichert = True
            End If
        Catch ex As Exception
            MsgBox("Fehler beim speichern! Bitte versuchen Sie es später noch einmal.")
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ButtonSpeichernUndAktualisieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSpeichernUndAktualisieren.Click
        speichern()
        ' This is set only when saving succeeded.
        _aktualisieren = _gespeichert
        Me.Close()
    End Sub

    ''' <summary>
    ''' This is true only after ButtonSpeichernUndAktualisieren ran and its save succeeded; a plain
    ''' save leaves it false.
    ''' </summary>
    Public ReadOnly Property Aktualisieren() As Boolean
        Get
            Return _aktualisieren
        End Get
    End Property

End Class
