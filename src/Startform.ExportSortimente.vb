' Exports the Sammelkorb (the Auftragspositionen table of DsLorvinixDB1) to files or a web
' service, and lists and loads catalogue files into the Artikel table. Each file export copies all
' positions into a list of Artikel and hands it, with a target path, to a format writer. Only the
' returned string "true" counts as success, and only then may SammelkorbLoeschen empty the basket.
' The dialog variants are started from menu items; the ...Automatisch variants build the path from
' ExportEingestellterPfad and a timestamp instead. When the background catalogue load completes,
' the list box is rebuilt and the action-article worker is started.
Partial Public Class Startform
    Inherits System.Windows.Forms.Form

#Region "Export"
    ''' <summary>
    ''' Interactive Vamos/openTRANS export: the user picks the target file, the positions become
    ''' Artikel objects, and the basket is only offered for deletion once the writer reports "true".
    ''' </summary>
    Private Sub VamosExport()
        Try


            ' The dialog only chooses a path; nothing is written until
            ' XMLDateiexportVamosVersionOpenTrans runs.
            Dim SaveFileWithDialog As New SaveFileDialog
            With SaveFileWithDialog
                .Title = "Datei speichern"
                .Filter = "XML Datei|*.xml"
                Try
                    ' Kept in its own Try so that a setting that cannot be applied still lets the
                    ' dialog open, just without a preset folder.
                    .InitialDirectory = My.Settings.ExportEingestellterPfad
                Catch ex As Exception
                End Try
            End With

            ' Cancelling the dialog skips everything, so the basket is left untouched.
            If SaveFileWithDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim ArtikelListe As New List(Of Artikel)
                ' Every row is exported, including rows whose Bestellmenge is zero; no filtering
                ' happens here.
                For counter = 0 To Me.DsLorvinixDB1.Auftragspositionen.Rows.Count - 1 Step 1

                    Dim VPEVorhanden As Double = 0.0
                    ' VPE is only taken over when it reads as a number, so "12" gives 12.0 and an
                    ' empty or text value gives 0.0 instead of a conversion error.
                    If IsNumeric(DsLorvinixDB1.Auftragspositionen(counter).VPE) Then
                        VPEVorhanden = DsLorvinixDB1.Auftragspositionen(counter).VPE
                    End If

                    ' This export does not copy EigeneArtikelnummer. The CANTOR, BDS and BELSARO
                    ' exports do.
                    Dim NeuerArtikel As New Artikel(DsLorvinixDB1.Auftragspositionen(counter).BELSAROArtikelnummer, DsLorvinixDB1.Auftragspositionen(counter).Bezeichnungkurz, DsLorvinixDB1.Auftragspositionen(counter).EAN, DsLorvinixDB1.Auftragspositionen(counter).ProduzentenArtikelnummer, DsLorvinixDB1.Auftragspositionen(counter).MngEn, VPEVorhanden, DsLorvinixDB1.Auftragspositionen(counter).Bestellmenge)
                    ' Artikelkennzeichen is not a constructor argument, so it is set afterwards on
                    ' each new object.
                    NeuerArtikel.Artikelkennzeichen = DsLorvinixDB1.Auftragspositionen(counter).Artikelkennzeichen
                    ArtikelListe.Add(NeuerArtikel)

                Next

                ' The writer's result is compared as a string; any value other than exactly "true"
                ' goes to the failure message below.
                If XMLDateiexportVamosVersionOpenTrans(ArtikelListe, SaveFileWithDialog.FileName) = "true" Then
                    ' Deleting is a separate, confirmed step, so a successful export can still
                    ' keep the basket.
                    If MsgBox("Sammelkorb löschen?", MsgBoxStyle.YesNo, "Frage") = MsgBoxResult.Yes Then
                        SammelkorbLoeschen()
                    End If


                Else
                    MsgBox("Daten konnten nicht exportiert werden!")
                End If

            End If


        Catch ex As Exception
            ' Any exception from building the list or writing the file ends here and is shown as
            ' its message; the basket stays as it was.
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Same list building as VamosExport, but without a dialog: the file goes straight into
    ''' ExportEingestellterPfad.
    ''' </summary>
    Private Sub VamosExportAutomatisch()
        Try


            ' Each Artikel copies its row's values, so later changes to the table do not affect
            ' the list passed to the writer.
            Dim ArtikelListe As New List(Of Artikel)
            For counter = 0 To Me.DsLorvinixDB1.Auftragspositionen.Rows.Count - 1 Step 1

                Dim VPEVorhanden As Double = 0.0
                If IsNumeric(DsLorvinixDB1.Auftragspositionen(counter).VPE) Then
                    VPEVorhanden = DsLorvinixDB1.Auftragspositionen(counter).VPE
                End If

                Dim NeuerArtikel As New Artikel(DsLorvinixDB1.Auftragspositionen(counter).BELSAROArtikelnummer, DsLorvinixDB1.Auftragspositionen(counter).Bezeichnungkurz, DsLorvinixDB1.Auftragspositionen(counter).EAN, DsLorvinixDB1.Auftragspositionen(counter).ProduzentenArtikelnummer, DsLorvinixDB1.Auftragspositionen(counter).MngEn, VPEVorhanden, DsLorvinixDB1.Auftragspositionen(counter).Bestellmenge)
                NeuerArtikel.Artikelkennzeichen = DsLorvinixDB1.Auftragspositionen(counter).Artikelkennzeichen
                ArtikelListe.Add(NeuerArtikel)

            Next

            ' The name is the timestamp pattern yyyyMMddHHmmssfff, 17 digits down to milliseconds,
            ' plus ".xml"; unlike the BDS and BELSARO automatic exports it contains no Kommission.
            If XMLDateiexportVamosVersionOpenTrans(ArtikelListe, My.Settings.ExportEingestellterPfad & "\" & Now.ToString("yyyyMMddHHmmssfff") & ".xml") = "true" Then
                ' Unlike the dialog variant, the prompt also confirms that the export succeeded,
                ' since the user chose no file here.
                If MsgBox("Sammelkorb erfolgreich exportiert! Jetzt Sammelkorb löschen?", MsgBoxStyle.YesNo, "Frage") = MsgBoxResult.Yes Then
                    SammelkorbLoeschen()
                End If

            Else
                MsgBox("Daten konnten nicht exportiert werden!")
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Menu entry for the interactive Vamos export.
    ''' </summary>
    Private Sub VamosFormat10ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VamosFormat10ToolStripMenuItem.Click
        VamosExport()
    End Sub


    ''' <summary>
    ''' Interactive CANTOR XML export; the list is built as in VamosExport, but each Artikel also
    ''' carries EigeneArtikelnummer.
    ''' </summary>
    Private Sub cantorExport()
        Try
            Dim SaveFileWithDialog As New SaveFileDialog
            With SaveFileWithDialog
                .Title = "Datei speichern"
                .Filter = "XML Datei|*.xml"
                Try
                    .InitialDirectory = My.Settings.ExportEingestellterPfad
                Catch ex As Exception
                End Try
            End With

            If SaveFileWithDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim ArtikelListe As New List(Of Artikel)
                For counter = 0 To Me.DsLorvinixDB1.Auftragspositionen.Rows.Count - 1 Step 1

                    Dim VPEVorhanden As Double = 0.0
                    If IsNumeric(DsLorvinixDB1.Auftragspositionen(counter).VPE) Then
                        VPEVorhanden = DsLorvinixDB1.Auftragspositionen(counter).VPE
                    End If

                    Dim NeuerArtikel As New Artikel(DsLorvinixDB1.Auftragspositionen(counter).BELSAROArtikelnummer, DsLorvinixDB1.Auftragspositionen(counter).Bezeichnungkurz, DsLorvinixDB1.Auftragspositionen(counter).EAN, DsLorvinixDB1.Auftragspositionen(counter).ProduzentenArtikelnummer, DsLorvinixDB1.Auftragspositionen(counter).MngEn, VPEVorhanden, DsLorvinixDB1.Auftragspositionen(counter).Bestellmenge)
                    NeuerArtikel.Artikelkennzeichen = DsLorvinixDB1.Auftragspositionen(counter).Artikelkennzeichen
                    ' Set after construction because the constructor has no parameter for it.
                    NeuerArtikel.EigeneArtikelnummer = DsLorvinixDB1.Auftragspositionen(counter).EigeneArtikelnummer
                    ArtikelListe.Add(NeuerArtikel)

                Next

                ' Success again means exactly the string "true"; the basket is only offered for
                ' deletion in that case.
                If XMLDateiexportCANTORVersionEins(ArtikelListe, SaveFileWithDialog.FileName) = "true" Then
                    If MsgBox("Sammelkorb löschen?", MsgBoxStyle.YesNo, "Frage") = MsgBoxResult.Yes Then
                        SammelkorbLoeschen()
                    End If


                Else
                    MsgBox("Daten konnten nicht exportiert werden!")
                End If

            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Menu entry for the interactive CANTOR export.
    ''' </summary>
    Private Sub CANTORToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CANTORToolStripMenuItem.Click
        cantorExport()

    End Sub

    ''' <summary>
    ''' Interactive BDS export; the writer produces CSV, so the dialog filter offers .csv files.
    ''' </summary>
    Private Sub bdsExport()
        Try


            Dim SaveFileWithDialog As New SaveFileDialog
            With SaveFileWithDialog
                .Title = "Datei speichern"
                .Filter = "CSV Datei|*.csv"
                Try
                    .InitialDirectory = My.Settings.ExportEingestellterPfad
                Catch ex As Exception
                End Try
            End With

            If SaveFileWithDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim ArtikelListe As New List(Of Artikel)
                For counter = 0 To Me.DsLorvinixDB1.Auftragspositionen.Rows.Count - 1 Step 1

                    Dim VPEVorhanden As Double = 0.0
                    If IsNumeric(DsLorvinixDB1.Auftragspositionen(counter).VPE) Then
                        VPEVorhanden = DsLorvinixDB1.Auftragspositionen(counter).VPE
                    End If

                    Dim NeuerArtikel As New Artikel(DsLorvinixDB1.Auftragspositionen(counter).BELSAROArtikelnummer, DsLorvinixDB1.Auftragspositionen(counter).Bezeichnungkurz, DsLorvinixDB1.Auftragspositionen(counter).EAN, DsLorvinixDB1.Auftragspositionen(counter).ProduzentenArtikelnummer, DsLorvinixDB1.Auftragspositionen(counter).MngEn, VPEVorhanden, DsLorvinixDB1.Auftragspositionen(counter).Bestellmenge)
                    NeuerArtikel.Artikelkennzeichen = DsLorvinixDB1.Auftragspositionen(counter).Artikelkennzeichen
                    NeuerArtikel.EigeneArtikelnummer = DsLorvinixDB1.Auftragspositionen(counter).EigeneArtikelnummer
                    ArtikelListe.Add(NeuerArtikel)

                Next

                ' CSVDateiexportBDSVersionEins receives the same Artikel list shape as the CANTOR
                ' export, including EigeneArtikelnummer.
                If CSVDateiexportBDSVersionEins(ArtikelListe, SaveFileWithDialog.FileName) = "true" Then
                    If MsgBox("Sammelkorb löschen?", MsgBoxStyle.YesNo, "Frage") = MsgBoxResult.Yes Then
                        SammelkorbLoeschen()
                    End If
                Else
                    MsgBox("Daten konnten nicht exportiert werden!")

                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Automatic BDS export to ExportEingestellterPfad; whether the basket is cleared without
    ''' asking depends on the AutomatischerExport setting.
    ''' </summary>
    Private Sub bdsExportAutomatisch()
        Try


            Dim ArtikelListe As New List(Of Artikel)
            For counter = 0 To Me.DsLorvinixDB1.Auftragspositionen.Rows.Count - 1 Step 1

                Dim VPEVorhanden As Double = 0.0
                If IsNumeric(DsLorvinixDB1.Auftragspositionen(counter).VPE) Then
                    VPEVorhanden = DsLorvinixDB1.Auftragspositionen(counter).VPE
                End If

                Dim NeuerArtikel As New Artikel(DsLorvinixDB1.Auftragspositionen(counter).BELSAROArtikelnummer, DsLorvinixDB1.Auftragspositionen(counter).Bezeichnungkurz, DsLorvinixDB1.Auftragspositionen(counter).EAN, DsLorvinixDB1.Auftragspositionen(counter).ProduzentenArtikelnummer, DsLorvinixDB1.Auftragspositionen(counter).MngEn, VPEVorhanden, DsLorvinixDB1.Auftragspositionen(counter).Bestellmenge)
                NeuerArtikel.Artikelkennzeichen = DsLorvinixDB1.Auftragspositionen(counter).Artikelkennzeichen
                NeuerArtikel.EigeneArtikelnummer = DsLorvinixDB1.Auftragspositionen(counter).EigeneArtikelnummer
                ArtikelListe.Add(NeuerArtikel)

            Next

            ' For Kommission "A/1" the name is "BK_A_1_" followed by the 17-digit timestamp and
            ' ".csv"; KommissionAlsDateiname removes characters a file name cannot hold.
            If CSVDateiexportBDSVersionEins(ArtikelListe, My.Settings.ExportEingestellterPfad & "\BK_" & KommissionAlsDateiname() & "_" & Now.ToString("yyyyMMddHHmmssfff") & ".csv") = "true" Then
                ' Only when the setting holds exactly this text is the basket cleared without a
                ' question; any other value falls back to the confirmation prompt.
                If My.Settings.AutomatischerExport = "Automatischer Scannerdaten BDS Export" Then
                    SammelkorbLoeschen()

                Else
                    If MsgBox("Sammelkorb erfolgreich exportiert! Jetzt Sammelkorb löschen?", MsgBoxStyle.YesNo, "Frage") = MsgBoxResult.Yes Then
                        SammelkorbLoeschen()
                    End If
                End If

            Else
                MsgBox("Daten konnten nicht exportiert werden!")
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Menu entry for the interactive BDS export.
    ''' </summary>
    Private Sub BDSCSVFormat10ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BDSCSVFormat10ToolStripMenuItem.Click
        bdsExport()

    End Sub

    ''' <summary>
    ''' Interactive BELSARO CSV export with a suggested file name the user can still change in the
    ''' dialog.
    ''' </summary>
    Private Sub csvExportBELSARO()
        Try
            Dim SaveFileWithDialog As New SaveFileDialog
            With SaveFileWithDialog
                .Title = "Datei speichern"
                .Filter = "CSV Datei|*.csv"
                ' The suggestion uses the Kommission text as typed and the same 17-digit timestamp
                ' as the automatic exports.
                .FileName = "easyscan_" & Me.TextBoxKommission.Text & "_" & Now.ToString("yyyyMMddHHmmssfff") & ".csv"
                Try
                    .InitialDirectory = My.Settings.ExportEingestellterPfad
                Catch ex As Exception
                End Try
            End With

            If SaveFileWithDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim ArtikelListe As New List(Of Artikel)
                For counter = 0 To Me.DsLorvinixDB1.Auftragspositionen.Rows.Count - 1 Step 1

                    Dim VPEVorhanden As Double = 0.0
                    If IsNumeric(DsLorvinixDB1.Auftragspositionen(counter).VPE) Then
                        VPEVorhanden = DsLorvinixDB1.Auftragspositionen(counter).VPE
                    End If

                    Dim NeuerArtikel As New Artikel(DsLorvinixDB1.Auftragspositionen(counter).BELSAROArtikelnummer, DsLorvinixDB1.Auftragspositionen(counter).Bezeichnungkurz, DsLorvinixDB1.Auftragspositionen(counter).EAN, DsLorvinixDB1.Auftragspositionen(counter).ProduzentenArtikelnummer, DsLorvinixDB1.Auftragspositionen(counter).MngEn, VPEVorhanden, DsLorvinixDB1.Auftragspositionen(counter).Bestellmenge)
                    NeuerArtikel.Artikelkennzeichen = DsLorvinixDB1.Auftragspositionen(counter).Artikelkennzeichen
                    NeuerArtikel.EigeneArtikelnummer = DsLorvinixDB1.Auftragspositionen(counter).EigeneArtikelnummer
                    ArtikelListe.Add(NeuerArtikel)

                Next

                ' CSVDateiexportBELSARO gets the full list; the basket is only offered for
                ' deletion when it returns "true".
                If CSVDateiexportBELSARO(ArtikelListe, SaveFileWithDialog.FileName) = "true" Then
                    If MsgBox("Sammelkorb löschen?", MsgBoxStyle.YesNo, "Frage") = MsgBoxResult.Yes Then
                        SammelkorbLoeschen()
                    End If


                Else
                    MsgBox("Daten konnten nicht exportiert werden!")
                End If
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Automatic counterpart of csvExportBELSARO. It always asks before clearing, whatever the
    ''' export setting says.
    ''' </summary>
    Private Sub csvExportBELSAROAutomatisch()
        ' Any exception in building the list or writing the file is shown as its message and
        ' leaves the basket in place.
        Try


            Dim ArtikelListe As New List(Of Artikel)
            For counter = 0 To Me.DsLorvinixDB1.Auftragspositionen.Rows.Count - 1 Step 1

                Dim VPEVorhanden As Double = 0.0
                If IsNumeric(DsLorvinixDB1.Auftragspositionen(counter).VPE) Then
                    VPEVorhanden = DsLorvinixDB1.Auftragspositionen(counter).VPE
                End If

                Dim NeuerArtikel As New Artikel(DsLorvinixDB1.Auftragspositionen(counter).BELSAROArtikelnummer, DsLorvinixDB1.Auftragspositionen(counter).Bezeichnungkurz, DsLorvinixDB1.Auftragspositionen(counter).EAN, DsLorvinixDB1.Auftragspositionen(counter).ProduzentenArtikelnummer, DsLorvinixDB1.Auftragspositionen(counter).MngEn, VPEVorhanden, DsLorvinixDB1.Auftragspositionen(counter).Bestellmenge)
                NeuerArtikel.Artikelkennzeichen = DsLorvinixDB1.Auftragspositionen(counter).Artikelkennzeichen
                NeuerArtikel.EigeneArtikelnummer = DsLorvinixDB1.Auftragspositionen(counter).EigeneArtikelnummer
                ArtikelListe.Add(NeuerArtikel)

            Next


            ' The path follows the pattern
            ' ExportEingestellterPfad\easyscan_<Kommission>_<timestamp>.csv, with the Kommission
            ' passed through KommissionAlsDateiname.
            If CSVDateiexportBELSARO(ArtikelListe, My.Settings.ExportEingestellterPfad & "\easyscan_" & KommissionAlsDateiname() & "_" & Now.ToString("yyyyMMddHHmmssfff") & ".csv") = "true" Then
                If MsgBox("Sammelkorb erfolgreich exportiert! Jetzt Sammelkorb löschen?", MsgBoxStyle.YesNo, "Frage") = MsgBoxResult.Yes Then
                    SammelkorbLoeschen()
                End If

            Else
                MsgBox("Daten konnten nicht exportiert werden!")
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Menu entry for the interactive BELSARO CSV export.
    ''' </summary>
    Private Sub CSVFormatToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CSVFormatBELSAROToolStripMenuItem.Click
        csvExportBELSARO()

    End Sub


    ''' <summary>
    ''' Sends the positions to the belsaroTransOrder web service as a scan order proposal instead of
    ''' writing a file; on success the positions are cleared locally.
    ''' </summary>
    Private Sub OnlineAlsBELSARO24ScanbestellvorschlagSpeichernToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OnlineAlsBELSARO24ScanbestellvorschlagSpeichernToolStripMenuItem.Click
        Try
            ' Both preconditions are checked before any web client is created: there must be
            ' positions, and a Kommission must be entered.
            If Me.DsLorvinixDB1.Auftragspositionen.Rows.Count > 0 Then

                If Me.TextBoxKommission.TextLength > 0 Then
                    Dim MyvbhTransOrder As New ws_lorvinix_OrderV1.belsaroTransOrder
                    Try
                        ' All proxy setup sits in a Try with an empty Catch: if any step fails,
                        ' the client keeps whatever proxy it had and the call below still goes
                        ' ahead.
                        If My.Settings.ProxyBetriebAn = True Then
                            Dim myproxy As System.Net.IWebProxy
                            ' Either the system default proxy is used as is, or one is built from
                            ' the stored address and port; credentials are only attached to the
                            ' latter.
                            If My.Settings.ProxyStandardUebernehmen = True Then
                                myproxy = System.Net.WebRequest.DefaultWebProxy
                            Else
                                myproxy = New System.Net.WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)
                                If My.Settings.ProxyBenutzerdatenAn Then
                                    Dim ProxyPasswort As String = String.Empty
                                    Dim proxycredentials As System.Net.NetworkCredential


                                    ' A password that cannot be decrypted turns into an empty
                                    ' password rather than stopping the upload.
                                    Try
                                        Dim DesEncrypter As New passwordcrypt("<PROXY_PASSWORD_KEY>")
                                        ProxyPasswort = DesEncrypter.passwortentschluesseln(My.Settings.ProxyPasswort)
                                    Catch ex As Exception
                                        ProxyPasswort = String.Empty
                                    End Try
                                    ' The domain is only passed when one is stored, since
                                    ' NetworkCredential has a separate overload without it.
                                    If My.Settings.ProxyDomaen <> "" Then
                                        proxycredentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, ProxyPasswort, My.Settings.ProxyDomaen)
                                    Else
                                        proxycredentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, ProxyPasswort)
                                    End If
                                    myproxy.Credentials = proxycredentials
                                End If
                            End If

                            MyvbhTransOrder.Proxy = myproxy
                        End If
                    Catch ex As Exception

                    End Try

                    Dim ArtikelListe As New List(Of Artikel)
                    Dim erfolgreich As String = String.Empty
                    Dim artikelliste2 As String = String.Empty
                    For counter = 0 To Me.DsLorvinixDB1.Auftragspositionen.Rows.Count - 1 Step 1

                        ' Rows with a Bestellmenge of zero or below are left out; if no row
                        ' remains, an empty list string is still sent.
                        If Me.DsLorvinixDB1.Auftragspositionen(counter).Bestellmenge > 0 Then
                            ' Each position becomes "number;quantity;description|". Replace turns
                            ' the quantity into text using the current culture, so 2,5 becomes
                            ' "2.5"; a row 123 with 2,5 and "Schraube" adds "123;2.5;Schraube|".
                            artikelliste2 = artikelliste2 & Me.DsLorvinixDB1.Auftragspositionen(counter).BELSAROArtikelnummer & ";" & Replace(Me.DsLorvinixDB1.Auftragspositionen(counter).Bestellmenge, ",", ".") & ";" & Me.DsLorvinixDB1.Auftragspositionen(counter).Bezeichnungkurz & "|"
                        End If
                    Next

                    ' The service returns a string; Kommission, cost centre label and order remark
                    ' are taken directly from the form controls.
                    erfolgreich = MyvbhTransOrder.belsaro24ScanBestellvorschlagHinzufuegen(String.Empty, String.Empty, "<API_KEY>", "01", common.BELSAROKundennummer, Me.TextBoxKommission.Text, Me.LabelKostenstelle.Text, artikelliste2, Me.TextBoxAuftragsbemerkung.Text)

                    ' Any other result, including an empty one, shows no message and keeps the
                    ' positions.
                    If erfolgreich = "true" Then
                        ' Positions are cleared before letzteOffeneBestellungSpeichern runs, so
                        ' that call sees the emptied table.
                        Me.DsLorvinixDB1.Auftragspositionen.Clear()
                        letzteOffeneBestellungSpeichern()
                        MsgBox(languageModule.lang_messages_AuftragErfolgreichAlsOfflineWarenkorbGespeichert)
                    End If

                Else
                    MsgBox(languageModule.lang_messages_KommissionEingeben)
                End If

            Else
                MsgBox(languageModule.lang_messages_KeineArtikelVorhanden)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region

#Region "Sortimente aktualisieren"



    ''' <summary>
    ''' Rebuilds ListBoxKataloge from the non-action catalogue files found by
    ''' AuflistungAllerKatalogNamen.
    ''' </summary>
    Private Sub KatalogeNeuAuflisenInListBox()

        ' On any error while reading the folder this list is empty, so the box then shows no
        ' catalogues.
        Dim Auflsitungsliste = AuflistungAllerKatalogNamen("sortimenteeinlesen")
        Me.ListBoxKataloge.DataSource = Auflsitungsliste
        ' DisplayMember is set to a property name held by the language module, so that name must
        ' match a property of Sortimentenauflistung for the entries to show text.
        Me.ListBoxKataloge.DisplayMember = lang_SortimenteAnzeigenForm_label_Column_Name
        Me.ListBoxKataloge.Tag = lang_SortimenteAnzeigenForm_label_Column_Sortimentsnummer

        If TypeOf Me.ListBoxKataloge.SelectedItem Is Sortimentenauflistung Then
            Dim sortiment As Sortimentenauflistung = Me.ListBoxKataloge.SelectedItem
        End If

        Return
    End Sub

    ''' <summary>
    ''' Lists the files of the customer's catalogue folder split into two groups by name: modus
    ''' "sortimenteeinlesen" returns normal catalogues, "aktioneinlesen" returns action catalogues,
    ''' and any other value returns an empty list.
    ''' </summary>
    Private Function AuflistungAllerKatalogNamen(ByVal modus As String) As List(Of Sortimentenauflistung)
        Dim Rueckgabe As New List(Of Sortimentenauflistung)

        Try
            ' The folder path is OrdnerStamm, a backslash, the customer number and OrdnerKataloge
            ' joined directly, so OrdnerKataloge must supply its own leading separator.
            Dim myDir As New System.IO.DirectoryInfo(My.Settings.OrdnerStamm & "\" & common.BELSAROKundennummer & My.Settings.OrdnerKataloge)
            If myDir.Exists Then
                Dim FileInfo As System.IO.FileInfo
                Dim FileInfoArray() As System.IO.FileInfo = myDir.GetFiles
                For Each FileInfo In FileInfoArray
                    Select Case modus
                        Case "sortimenteeinlesen"
                            ' The name without extension is split on " - ": "Werkzeug -
                            ' Aktion.xml" gives {"Werkzeug", "Aktion"}, while "Werkzeug.xml" gives
                            ' a single part and is listed in neither mode.
                            Dim temp() As String = Split(Replace(FileInfo.Name, FileInfo.Extension, ""), " - ")
                            If temp.Length > 1 Then
                                ' Only the second part is compared, case-insensitively, so
                                ' "Werkzeug - aktion" counts as an action file and "Werkzeug -
                                ' Sommer" as a normal one.
                                If temp(1).Trim.ToUpper = "AKTION".ToUpper Then
                                Else
                                    Rueckgabe.Add(New Sortimentenauflistung(Replace(FileInfo.Name, FileInfo.Extension, ""), Replace(FileInfo.Name, FileInfo.Extension, ""), FileInfo.FullName, FileInfo.FullName, ""))
                                End If
                            End If
                        ' Mirror of the case above: only names whose second part is "AKTION" are
                        ' taken.
                        Case "aktioneinlesen"
                            Dim temp() As String = Split(Replace(FileInfo.Name, FileInfo.Extension, ""), " - ")
                            If temp.Length > 1 Then
                                If temp(1).Trim.ToUpper = "AKTION".ToUpper Then
                                    Rueckgabe.Add(New Sortimentenauflistung(Replace(FileInfo.Name, FileInfo.Extension, ""), Replace(FileInfo.Name, FileInfo.Extension, ""), FileInfo.FullName, FileInfo.FullName, ""))

                                End If
                            End If

                    End Select
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            ' A failure part-way through returns no entries at all rather than a partial list.
            Rueckgabe.Clear()

        End Try
        Return Rueckgabe
    End Function

    ''' <summary>
    ''' Loads the clicked catalogue file into the Artikel table; nothing happens if no
    ''' Sortimentenauflistung is selected or its file no longer exists.
    ''' </summary>
    Private Sub ListBoxKataloge_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBoxKataloge.MouseClick

        If TypeOf Me.ListBoxKataloge.SelectedItem Is Sortimentenauflistung Then
            Dim Sortimentsauflistung As Sortimentenauflistung = Me.ListBoxKataloge.SelectedItem
            Dim fi As New System.IO.FileInfo(Sortimentsauflistung.KatalogPfad)
            If fi.Exists Then
                ' A copy of the current table is taken first so that a failed read can restore the
                ' previous articles instead of leaving the table empty or half filled.
                Dim Sicherung As System.Data.DataTable = Me.DsLorvinixDB1.Artikel.Copy()
                Try
                    Me.DsLorvinixDB1.Artikel.Clear()
                    Me.DsLorvinixDB1.Artikel.ReadXml(Sortimentsauflistung.KatalogPfad)
                Catch ex As Exception
                    ' Clear before Merge so the restored table holds only the saved rows and none
                    ' that ReadXml managed to add.
                    Me.DsLorvinixDB1.Artikel.Clear()
                    Me.DsLorvinixDB1.Artikel.Merge(Sicherung)
                    MsgBox(ex.Message)
                End Try
            End If
            Return
        End If
    End Sub

    ''' <summary>
    ''' Runs on the worker thread; e.Argument must be set when the worker is started, as ToString is
    ''' called on it.
    ''' </summary>
    Private Sub BackgroundWorkerSortimenteLaden_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorkerSortimenteLaden.DoWork

        sortimenteLadenvbh24(e.Argument.ToString)

    End Sub

    ''' <summary>
    ''' Runs when the catalogue download finishes: the list box is refilled from the folder, and the
    ''' action-article state is reset before its own worker starts.
    ''' </summary>
    Private Sub BackgroundWorkerSortimenteLaden_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorkerSortimenteLaden.RunWorkerCompleted
        KatalogeNeuAuflisenInListBox()
        ' New lists replace the old ones so the action worker starts from empty collections rather
        ' than adding to old entries.
        Me.AktionsArtikelListe = New List(Of Artikel)
        Me.AktionsArtikelPictureBoxListe = New List(Of PictureBox)
        Me.SortimenteAbfragen = True
        Me.ToolStripLabelPreisupdate.Visible = Me.SortimenteAbfragen
        Me.ToolStripLabelPreisupdate.Text = "Aktionen werden im Hintergrund aktualisiert"
        Me.ToolStripProgressBarPreisLiferzeit.Visible = Me.SortimenteAbfragen
        ' The label and progress bar are made visible first, so the user sees the background
        ' update as soon as it starts.
        Me.BackgroundWorkerArtikelAktion.RunWorkerAsync()


    End Sub


#End Region

    ''' <summary>
    ''' Opens the order window that fits the country setting, as a modal dialog.
    ''' </summary>
    Private Sub ToolStripButtonAuftraegeVerwalten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonAuftraegeVerwalten.Click
        ' The two German variants get BestellungenVerwalten; any other value, including an unknown
        ' one, gets BestellungenAnzeigen.
        Select Case LaenderModul.LaenderKennzeichen
            Case "Deutschland"
                Dim form As New BestellungenVerwalten
                form.ShowDialog()
            Case "DeutschlandThemenShopMontage"
                Dim form As New BestellungenVerwalten
                form.ShowDialog()
            Case Else
                Dim form As New BestellungenAnzeigen
                form.ShowDialog()
        End Select


    End Sub

    ' The Kommission with every character that a file name cannot hold replaced by "_". Mono's
    ' list lacks the Windows separators, so they are added.
    Private Function KommissionAlsDateiname() As String
        ' Split on every invalid character, then joined with "_": "A/1:x" splits into "A", "1",
        ' "x" and becomes "A_1_x"; a text with no such character comes back unchanged.
        Return String.Join("_", Me.TextBoxKommission.Text.Split(System.IO.Path.GetInvalidFileNameChars().Union("\/:*?""<>|").ToArray()))
    End Function
End Class
