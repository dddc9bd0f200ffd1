' Handles the start form's toolbar and menu commands: opening the various tool and manufacturing
' windows, reloading settings after new access data, querying prices, sending an order and
' cleaning up the local article database. Several handlers branch on
' LaenderModul.LaenderKennzeichen, so each country code picks its own startup, website and order
' routine, and unknown codes fall through to nothing or to a default. Manufacturing files are
' fetched from the manufacture web service into a per-customer folder, either on demand or from a
' background worker. Both download paths pass each file name through ZielpfadImOrdner before
' writing.
Imports BelriLin.ws_lorvinix_belsaro
Imports BelriLin.ws_lorvinix_manufacture
Imports System.ComponentModel
Imports BelriLin.Logosproduction

Partial Public Class Startform
    Inherits System.Windows.Forms.Form


    Private Sub ToolStripButtonArtikelHinzufuegen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonArtikelHinzufuegen.Click
        ' Shown modelessly, so the start form stays usable while the scan window is open.
        Dim NeueFunktionArtikellinie As New ArtikelScan()
        NeueFunktionArtikellinie.Show()
    End Sub

    Private Sub ToolStripButtonEinstellungen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonEinstellungen.Click
        Dim NeueEinstellungsform As New EinstellungenGrund()
        NeueEinstellungsform.ShowDialog()
    End Sub

    ''' <summary>
    ''' The modal dialog returns before the settings are reloaded, so any access data entered there
    ''' is already in place when starteinstellungen runs.
    ''' </summary>
    Private Sub ToolStripButtonZugang_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonZugang.Click
        Dim Neuzugang As New BELSAROZugangsdaten
        Neuzugang.ShowDialog()

        ' Only the three German codes also reload cost centres and units of measure; codes not
        ' listed here, such as Niederlande, reload nothing.
        Select Case LaenderModul.LaenderKennzeichen
            Case Is = "Deutschland"
                starteinstellungen()
                KostenstellenUndMengeneinheitenLaden()
            Case Is = "DeutschlandInternNeu2014"
                starteinstellungen()
                KostenstellenUndMengeneinheitenLaden()
            Case Is = "DeutschlandThemenShopMontage"
                starteinstellungen()
                KostenstellenUndMengeneinheitenLaden()
            Case Is = "BelgienSylevio"
                starteinstellungen()
            Case Is = "Belgien"
                starteinstellungen()
            Case Is = "Griechenland"
                starteinstellungen()
            Case Is = "Italien"
                starteinstellungen()
        End Select
    End Sub

    Private Sub ToolStripButtonWebseite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonWebseite.Click
        ' Each country code opens its own web address in the system's default handler; any code
        ' not listed, including DeutschlandInternNeu2014, falls to Case Else and gets the German
        ' shop.
        Select Case LaenderModul.LaenderKennzeichen
            Case Is = "Deutschland"
                Process.Start("http://www.shop-de.example")
            Case Is = "DeutschlandThemenShopMontage"
                Process.Start("http://www.firma-de.example")
            Case Is = "BelgienSylevio"
                Process.Start("http://www.partner-be.example")
            Case Is = "Belgien"
                Process.Start("http://www.shop-be.example")
            Case Is = "Griechenland"
                Process.Start("http://www.firma-gr.example")
            Case Is = "Niederlande"
                Process.Start("http://www.firma-nl.example")
            Case Is = "England"
                Process.Start("http://www.firma-gb.example")
            Case Is = "Italien"
                Process.Start("http://www.firma-it.example")
            Case Is = "Tschechien"
                Process.Start("http://www.firma-cz.example")
            Case Else
                Process.Start("http://www.shop-de.example")
        End Select
    End Sub

    Private Sub ToolStripButtonPreis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonPreis.Click
        ' The flag keeps a second click from calling RunWorkerAsync while the worker is still
        ' running, which the BackgroundWorker would reject with an exception.
        If Not PreisLieferzeitAbfrageAktiv Then
            PreisLieferzeitAbfrageAktiv = True
            ToolStripLabelPreisupdate.Visible = PreisLieferzeitAbfrageAktiv
            ToolStripLabelPreisupdate.Text = "Preis wird Online abgefragt"
            ToolStripProgressBarPreisLiferzeit.Visible = PreisLieferzeitAbfrageAktiv

            ' The flag was set to True just above, so the order grid is locked here and cannot be
            ' edited while prices and delivery times are being fetched.
            If PreisLieferzeitAbfrageAktiv Then
                DataGridViewBestellpositionen.Enabled = False
            Else
                DataGridViewBestellpositionen.Enabled = True
            End If
            Me.BackgroundWorkerArtikelPreisUndLieferfaehigkeit.RunWorkerAsync()
        End If

    End Sub

    Private Sub ToolStripButtonBestellungSenden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonBestellungSenden.Click

        ' An automatic export setting takes priority: the matching export runs and the handler
        ' ends, so the country-specific order routines below are skipped entirely.
        Select Case My.Settings.AutomatischerExport
            Case Is = "Automatischer BDS Export"
                bdsExportAutomatisch()
                Exit Sub
            Case Is = "Automatischer Vamos Export"
                VamosExportAutomatisch()
                Exit Sub
            Case Is = "Automatischer Cantor Export"
                cantorExport()
                Exit Sub
            Case Is = "Automatischer CSV BELSARO Export"
                csvExportBELSAROAutomatisch()
                Exit Sub

        End Select

        ' Most countries use AuftragStartenNeu; the theme-shop and Greek codes have their own
        ' routines, and codes not listed, such as England, send nothing.
        Select Case LaenderModul.LaenderKennzeichen

            Case Is = "Deutschland"
                AuftragStartenNeu("onlyBELSARO", False)

            Case Is = "DeutschlandInternNeu2014"
                AuftragStartenNeu("onlyBELSARO", False)

            Case Is = "DeutschlandThemenShopMontage"
                AuftragStartenThemenShopMontage("onlyBELSARO")

            Case Is = "BelgienSylevio"
                AuftragStartenNeu("onlyBELSARO", False)
            Case Is = "Belgien"
                AuftragStartenNeu("onlyBELSARO", False)
            Case Is = "Griechenland"
                AuftragStartenGriechenland("onlyBELSARO")
            Case Is = "Niederlande"
                AuftragStartenNeu("onlyBELSARO", False)
            Case Is = "Tschechien"
                AuftragStartenNeu("onlyBELSARO", False)
            Case Is = "Italien"
                AuftragStartenNeu("onlyBELSARO", False)

        End Select
    End Sub


    Private Sub LabelFiltertextLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelFiltertextLoeschen.Click
        TextBoxSuche.Text = String.Empty
        ' With the search text cleared, each pattern becomes '**', so the filter no longer narrows
        ' the list by the eight searched columns.
        BindingSource1.Filter = String.Format("[BezeichnungKurz] LIKE '*{0}*' OR [EAN] LIKE '*{0}*' OR [Produzenten Artikelnummer] LIKE '*{0}*' OR [BELSARO Artikelnummer] LIKE '*{0}*' OR [Beschreibung] LIKE '*{0}*' OR [LieferantenArtikelnummer] LIKE '*{0}*' OR [Eigene Artikelnummer] LIKE '*{0}*' OR [Lagerort] LIKE '*{0}*'", TextBoxSuche.Text)
    End Sub

    Private Sub SammelkorbAlsInventurÜbermittelnToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SammelkorbAlsInventurÜbermittelnToolStripMenuItem.Click
        InventurDeutschland()
    End Sub

    ''' <summary>
    ''' CheckedChanged fires both when this button is checked and when it is unchecked, so the field
    ''' states are recomputed on either change.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonPaketdienstKeineFreieAdresse.CheckedChanged
        Dim Kennung As Boolean = True

        ' The address fields can be edited only when the free-address parcel option is selected;
        ' their colours are reset so no earlier validation highlight remains.
        TextBoxLiefName1.Enabled = RadioButtonPaketdienst.Checked
        TextBoxLiefName2.Enabled = RadioButtonPaketdienst.Checked
        TextBoxLiefOrt.Enabled = RadioButtonPaketdienst.Checked
        TextBoxLiefPLZ.Enabled = RadioButtonPaketdienst.Checked
        TextBoxLiefStr.Enabled = RadioButtonPaketdienst.Checked
        TextBoxHausnummer.Enabled = RadioButtonPaketdienst.Checked
        TextBoxLiefTel.Enabled = RadioButtonPaketdienst.Checked
        TextBoxLiefLand.Enabled = RadioButtonPaketdienst.Checked
        TextBoxKontaktName.Enabled = RadioButtonPaketdienst.Checked

        TextBoxLiefName1.BackColor = Color.Empty
        TextBoxLiefName2.BackColor = Color.Empty
        TextBoxLiefOrt.BackColor = Color.Empty
        TextBoxLiefPLZ.BackColor = Color.Empty
        TextBoxLiefStr.BackColor = Color.Empty
        TextBoxHausnummer.BackColor = Color.Empty
        TextBoxLiefTel.BackColor = Color.Empty
        TextBoxLiefLand.BackColor = Color.Empty
        TextBoxKontaktName.BackColor = Color.Empty


        ' Because Kennung is True, this case runs only when the no-free-address option has just
        ' become checked, not when it is cleared.
        Select Case RadioButtonPaketdienstKeineFreieAdresse.Checked
            Case Is = Kennung

                TextBoxKontaktName.Text = ""
                LinkLabelLieferanschriftwaehlen.Enabled = True

                'Lieferadressen aus WEB laden, falls eine Kundennummer überhaupt vorhanden ist
                If BELSAROKundennummer.Length > 0 Then
                    LieferadressenStandardWaehlen()
                End If

        End Select
    End Sub


    Private Sub ButtonArtikeldatenbankRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonArtikeldatenbankRefresh.Click
        ' Nothing changes unless the user answers Yes to the warning.
        If MsgBox("Das Reorganisieren der Kundenartikeldatenbank kann sehr lang dauern! Die Dauer orientiert sich an der Anzahl der Artikel und der Internetgeschwindigkeit. In der Regel zwischen 1 und 5 Minuten." & vbNewLine & vbNewLine & "Möchten Sie das reorganisieren starten?", MsgBoxStyle.YesNo, "Vorsicht kann länger dauern") = MsgBoxResult.Yes Then
            Me.Cursor = Cursors.WaitCursor
            Try

                'Artikel löschen oder als Auslauf kennzeichnen
                Dim EliminierteArtikel As New List(Of DataRow)
                ' Rows to delete are only collected here, because removing rows from the table
                ' while looping over its Rows collection would break the For Each.
                For Each Row As DataRow In DsLorvinixDB1.Artikel.Rows
                    Select Case ArtikelFunktionen.ArtikelPruefen(Row("BELSARO Artikelnummer").ToString)
                        Case Is = "loeschen"
                            EliminierteArtikel.Add(Row)
                        Case Is = "ersetzen"
                            Dim Stern As String = "*Auslauf* - "
                            ' The prefix is removed before it is added again, so a repeated run
                            ' keeps one marker: "Schraube" becomes "*Auslauf* - Schraube" and
                            ' stays that way on the next run.
                            Row.Item("BezeichnungKurz") = Stern & Replace(CStr(Row.Item("BezeichnungKurz")), Stern, "")
                    End Select
                Next

                'nun zu löschende Datensätze entfernen
                For Each Row As DataRow In EliminierteArtikel
                    DsLorvinixDB1.Artikel.Rows.Remove(Row)
                Next


                ' The cursor is restored on both the success path and the error path.
                Me.Cursor = Cursors.Default
                MsgBox("Ihr Kundendatenbank wurde reorganisiert!")
            Catch ex As Exception
                MsgBox(ex.Message)
                Me.Cursor = Cursors.Default
            End Try
        End If

    End Sub

    Private Sub AuftragsverfolgungToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AuftragsverfolgungToolStripMenuItem.Click
        Dim NeueFunktionArtikellinie As New Auftragsverfolgung()
        NeueFunktionArtikellinie.Show()
    End Sub

    Private Sub InnenfensterbankSprelaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InnenfensterbankSprelaToolStripMenuItem.Click
        Dim NeueFunktionArtikellinie As New FertigungInnenfensterbankSprela()
        NeueFunktionArtikellinie.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItemIFBSprela_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemIFBSprela.Click
        Dim NeueFunktionArtikellinie As New FertigungInnenfensterbankWerzalit()
        NeueFunktionArtikellinie.ShowDialog()
    End Sub

    ''' <summary>
    ''' The menu item names do not match the forms they open here: the IFBSprela item opens the
    ''' Werzalit form, and this one opens the Greenteq form.
    ''' </summary>
    Private Sub InnenfensterbankGreenteQToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InnenfensterbankGreenteQToolStripMenuItem.Click
        Dim NeueFunktionArtikellinie As New FertigungInnenfensterbankGreenteq()
        NeueFunktionArtikellinie.ShowDialog()
    End Sub

    Private Sub DatenAktualisierenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DatenAktualisierenToolStripMenuItem.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim ws_manufacture As New manufacture
            ' The reply is pipe-separated: the first part is the base address and the rest are
            ' file names. For example, "base/|a.xml|b.xml" downloads base/a.xml and base/b.xml.
            Dim strlist() As String = Split(ws_manufacture.GetAllPublicManufacture("<MANUFACTURE_SERVICE_KEY>", BELSAROKundennummer), "|")
            Dim di As New System.IO.DirectoryInfo(My.Settings.OrdnerStamm & "\" & BELSAROKundennummer & My.Settings.OrdnerFertigung)
            ' The folder is always emptied and recreated, so files no longer listed by the service
            ' do not remain; the old files are removed before any download starts.
            If Not di.Exists Then
                di.Create()
            Else
                di.Delete(True)
                di.Create()
            End If

            If strlist.Length > 0 Then
                Dim url As String = strlist(0)
                ' Starting at index 1 skips the base address, so a reply holding only a base
                ' address downloads nothing.
                For f As Integer = 1 To strlist.Length - 1
                    Dim zielDatei As String = ZielpfadImOrdner(di, strlist(f))
                    If zielDatei Is Nothing Then Continue For
                    ' Runs without a progress dialog, with a 25-second timeout, and overwrites
                    ' existing files; an invalid name or a failed download ends the loop through
                    ' the Catch.
                    My.Computer.Network.DownloadFile(url & strlist(f), zielDatei, "", "", False, 25000, True)
                Next
            End If

            ' Leaving inside Try still runs Finally, which restores the cursor.
            Exit Sub
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub ToolStripMenuItemAlufensterbank_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemAlufensterbank.Click
        Dim NeueFunktionArtikellinie As New FertigungAussenfensterbank()
        NeueFunktionArtikellinie.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same download as the menu command, but it runs on the worker thread with a 10-second timeout
    ''' and shows no messages. Any exception is swallowed, leaving the folder with only the files
    ''' fetched before the failure.
    ''' </summary>
    Private Sub BackgroundWorkerFertigungsartikeldaten_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorkerFertigungsartikeldaten.DoWork
        Try
            Dim ws_manufacture As New manufacture
            Dim strlist() As String = Split(ws_manufacture.GetAllPublicManufacture("<MANUFACTURE_SERVICE_KEY>", BELSAROKundennummer), "|")
            Dim di As New System.IO.DirectoryInfo(My.Settings.OrdnerStamm & "\" & BELSAROKundennummer & My.Settings.OrdnerFertigung)
            If Not di.Exists Then
                di.Create()
            Else
                di.Delete(True)
                di.Create()
            End If

            If strlist.Length > 0 Then
                Dim url As String = strlist(0)
                For f As Integer = 1 To strlist.Length - 1
                    Dim zielDatei As String = ZielpfadImOrdner(di, strlist(f))
                    If zielDatei Is Nothing Then Continue For
                    My.Computer.Network.DownloadFile(url & strlist(f), zielDatei, "", "", False, 10000, True)
                Next
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Returns the full target path for a file name only if it resolves inside the folder.
    ''' GetFullPath resolves ".." segments, so for base C:\D\F\ the name "a.xml" gives C:\D\F\a.xml,
    ''' "..\x" resolves outside and gives Nothing, and an empty name equals the base and also gives
    ''' Nothing.
    ''' </summary>
    Private Shared Function ZielpfadImOrdner(ByVal ordner As System.IO.DirectoryInfo, ByVal dateiname As String) As String
        ' Adding exactly one trailing separator keeps the prefix check from accepting a sibling
        ' folder whose name starts with the same text, such as C:\D\F2.
        Dim basis As String = System.IO.Path.GetFullPath(ordner.FullName).TrimEnd(System.IO.Path.DirectorySeparatorChar) & System.IO.Path.DirectorySeparatorChar
        Dim ziel As String = System.IO.Path.GetFullPath(basis & dateiname)
        If Not ziel.StartsWith(basis, StringComparison.OrdinalIgnoreCase) OrElse ziel.Length = basis.Length Then
            Return Nothing
        End If
        Return ziel
    End Function

    Private Sub BackgroundWorkerLieferadressen_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorkerLieferadressen.DoWork

    End Sub


    Private Sub ExcelExportExcelMussInstalliertSeinToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExcelExportExcelMussInstalliertSeinToolStripMenuItem.Click
        ' Passes an empty article list and an empty string, then shows whatever message
        ' Excelexport returns.
        MsgBox(Excelexport(New List(Of Artikel), ""))
    End Sub

    ''' <summary>
    ''' Disposes the designer's component container before the base form cleans up; the Finally
    ''' makes sure the base Dispose runs even if that first step throws.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
