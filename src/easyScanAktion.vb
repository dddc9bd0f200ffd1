''' <summary>
''' Fetches article promotions from a web service and collects them as Artikel objects in a single
''' list. Each load method first sets up the service proxy from My.Settings, decrypting the stored
''' proxy password when user credentials are enabled. It then calls its own service operation and
''' parses the text reply into records. Both methods append to the same list and never clear it, so
''' calling them one after the other, or calling one twice, accumulates entries, duplicates
''' included. ArtikelListe hands out that list itself.
''' </summary>
Public Class easyScanAktion
    ''' <summary>
    ''' Shared by both load methods and never cleared, so entries from every successful call
    ''' accumulate here.
    ''' </summary>
    Private aList As New List(Of Artikel)
    Public Sub New()

    End Sub
    ''' <summary>
    ''' Proxy setup and the service call sit in separate Try blocks whose exceptions are discarded.
    ''' An error during proxy setup leaves the service without the configured proxy, but the call
    ''' still runs. An error during the call or parsing ends the method, and records already added
    ''' stay in the list.
    ''' </summary>
    Public Sub aktionLaden()

        Dim easyScanAktion As New ws_lorvinix_belsaro_artikelAktion.artikelAktionenEasyScan


        Try
            ' proxysettings anpassen aus den Einstellungen
            If My.Settings.ProxyBetriebAn Then
                Dim proxyobjekt As System.Net.IWebProxy
                ' With ProxyStandardUebernehmen set, the system default proxy is used as it is,
                ' and the stored address, port and credentials are not applied.
                If My.Settings.ProxyStandardUebernehmen Then
                    proxyobjekt = System.Net.WebRequest.DefaultWebProxy
                Else
                    proxyobjekt = New System.Net.WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)
                    If My.Settings.ProxyBenutzerdatenAn Then
                        Dim _passEntschluesselt As String = String.Empty
                        Try
                            Dim _crypt As New passwordcrypt("KRYPTO_SCHLUESSEL_PLATZHALTER")
                            ' If decryption throws, the password stays empty and the credentials
                            ' are still created with the stored user name.
                            _passEntschluesselt = _crypt.passwortentschluesseln(My.Settings.ProxyPasswort)
                        Catch ex As Exception
                            _passEntschluesselt = String.Empty
                        End Try
                        ' A domain is passed only when ProxyDomaen is non-empty, which selects
                        ' between the three-argument and the two-argument NetworkCredential.
                        If My.Settings.ProxyDomaen <> "" Then
                            proxyobjekt.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, _passEntschluesselt, My.Settings.ProxyDomaen)
                        Else
                            proxyobjekt.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, _passEntschluesselt)
                        End If
                    End If
                End If
                easyScanAktion.Proxy = proxyobjekt
            End If
        Catch

        End Try
        Try
            ' The reply is one string in which records are separated by '|' and fields within a
            ' record by ';'. The literal text "false" means there is nothing to parse.
            Dim ergebnis As String = easyScanAktion.getArtikelAktion("API_SCHLUESSEL_PLATZHALTER", common.BELSAROKundennummer)
            If ergebnis <> "false" Then
                Dim aktionen() As String = Split(ergebnis, "|")
                For x As Integer = 0 To aktionen.Length - 1
                    Dim feldarray() As String = Split(aktionen(x), ";")
                    ' Records with fewer than nine fields are skipped without notice, and fields
                    ' after index 8 are ignored. A trailing '|' therefore produces a one-field
                    ' record that is skipped. Example: "A;B;C;D;E;2;G;H;I" yields one Artikel with
                    ' gewicht 2.
                    If feldarray.Length >= 9 Then
                        Dim gewicht As Double = 0
                        ' Text in field 5 that is not numeric leaves gewicht at 0. Numeric text
                        ' goes through VB's implicit String-to-Double conversion, which follows
                        ' the current culture.
                        If IsNumeric(feldarray(5)) Then
                            gewicht = feldarray(5)
                        End If
                        ' The constructor receives fields 0, 3, 2, 1 and 6 in that order, followed
                        ' by the weight and False. Fields 8, 7 and 4 are assigned to properties
                        ' afterwards.
                        Dim neueAktion As New Artikel(feldarray(0), feldarray(3), feldarray(2), feldarray(1), feldarray(6), gewicht, False)
                        neueAktion.Bildurl = feldarray(8)
                        neueAktion.Aktionspreis = feldarray(7)
                        neueAktion.Beschreibung = feldarray(4)
                        aList.Add(neueAktion)
                    End If
                Next

            End If

        Catch
        End Try

    End Sub
    ''' <summary>
    ''' Uses the same proxy setup and parsing as aktionLaden, but calls
    ''' getArtikelAktionThemenShopMontage. Its records are appended after any already in the shared
    ''' list.
    ''' </summary>
    Public Sub aktionLadenThmenShopMontage()

        Dim easyScanAktion As New ws_lorvinix_belsaro_artikelAktion.artikelAktionenEasyScan


        Try
            ' proxysettings anpassen aus den Einstellungen
            If My.Settings.ProxyBetriebAn Then
                Dim proxyobjekt As System.Net.IWebProxy
                If My.Settings.ProxyStandardUebernehmen Then
                    proxyobjekt = System.Net.WebRequest.DefaultWebProxy
                Else
                    proxyobjekt = New System.Net.WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)
                    If My.Settings.ProxyBenutzerdatenAn Then
                        Dim _passEntschluesselt As String = String.Empty
                        Try
                            Dim _crypt As New passwordcrypt("KRYPTO_SCHLUESSEL_PLATZHALTER")
                            _passEntschluesselt = _crypt.passwortentschluesseln(My.Settings.ProxyPasswort)
                        Catch ex As Exception
                            _passEntschluesselt = String.Empty
                        End Try
                        If My.Settings.ProxyDomaen <> "" Then
                            proxyobjekt.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, _passEntschluesselt, My.Settings.ProxyDomaen)
                        Else
                            proxyobjekt.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, _passEntschluesselt)
                        End If
                    End If
                End If
                easyScanAktion.Proxy = proxyobjekt
            End If
        Catch

        End Try
        Try
            Dim ergebnis As String = easyScanAktion.getArtikelAktionThemenShopMontage("API_SCHLUESSEL_PLATZHALTER", common.BELSAROKundennummer)
            If ergebnis <> "false" Then
                Dim aktionen() As String = Split(ergebnis, "|")
                For x As Integer = 0 To aktionen.Length - 1
                    Dim feldarray() As String = Split(aktionen(x), ";")
                    If feldarray.Length >= 9 Then
                        Dim gewicht As Double = 0
                        If IsNumeric(feldarray(5)) Then
                            gewicht = feldarray(5)
                        End If
                        Dim neueAktion As New Artikel(feldarray(0), feldarray(3), feldarray(2), feldarray(1), feldarray(6), gewicht, False)
                        neueAktion.Bildurl = feldarray(8)
                        neueAktion.Aktionspreis = feldarray(7)
                        neueAktion.Beschreibung = feldarray(4)
                        aList.Add(neueAktion)
                    End If
                Next

            End If

        Catch
        End Try

    End Sub
    ''' <summary>
    ''' Returns the live list rather than a copy, so a caller's changes to it are visible to later
    ''' loads and to later readers. The list is empty until a load adds a record.
    ''' </summary>
    Public ReadOnly Property ArtikelListe() As List(Of Artikel)
        Get
            Return aList
        End Get

    End Property
End Class
