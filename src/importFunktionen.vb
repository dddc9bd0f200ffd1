' Two import routines that each let the user pick a file, read it line by line, split every line
' at ';' and hand the results to Startform. The CSV import builds one Artikel for each row of at
' least eight fields and adds it to the customer article database. The Z10 import takes order
' remark and commission from two-field lines and adds every line of seven or more fields as an
' order position, with duplicate positions summed. Any exception ends the import with a message
' box, and rows already handed over remain.
Imports System.IO


Module importFunktionen
    Public Sub KundenartikeldatenbankImportfunktion()
        Try
            ' CSV Datei wählen.
            Dim datei As New OpenFileDialog
            datei.Title = "CSV Datei wählen"
            datei.Filter = "CSV Datei(*.csv)|*.csv|Alle Dateien(*.*)|*.*"
            ' Cancelling the dialog ends the method without reading anything.
            If datei.ShowDialog = DialogResult.OK Then
                ' prüfen, ob die Datei existiert.
                Dim datei_info As New FileInfo(datei.FileName)
                If datei_info.Exists Then
                    ' wenn die Datei existiert, wird sie eingelesen.
                    Using r As New StreamReader(datei.FileName)
                    While r.EndOfStream = False
                        ' Splitting on ';' has no quote handling, so a ';' inside a value shifts
                        ' all later fields by one.
                        Dim zeile() As String = Split(r.ReadLine, ";")
                        ' Rows with fewer than eight fields, blank lines included, are skipped,
                        ' and fields after index 7 are ignored.
                        If zeile.Length >= 8 Then
                            Dim gewicht As Double = 0
                            If IsNumeric(zeile(5)) Then
                                ' A comma is replaced by '.' before Val, which parses with '.' as
                                ' the decimal separator whatever the culture. Example: "1,5"
                                ' becomes "1.5", and Val returns 1.5.
                                gewicht = Val(Replace(zeile(5), ",", "."))
                            End If
                            ' Fields 0 to 4 are passed to the constructor in file order, each
                            ' trimmed. Fields 6 and 7 are set afterwards.
                            Dim kundenArtikel As New Artikel(Trim(zeile(0)), Trim(zeile(1)), Trim(zeile(2)), Trim(zeile(3)), Trim(zeile(4)), gewicht)
                            kundenArtikel.Artikelkennzeichen = Trim(zeile(6))
                            kundenArtikel.Lagerort = Trim(zeile(7))
                            ' Artikel in das Kundenartikel Kundenartikeldatenbank einfügen
                            Startform.ArtikelInDatenbankHinzufuegenMengeneinheitAlsKlartext(kundenArtikel)
                        End If
                    End While
                    End Using
                End If
            End If
        Catch ex As Exception
            ' Only the exception message is shown, and reading does not resume after the failing
            ' row.
            MsgBox(ex.Message)
        End Try
    End Sub

    Public Sub KlaesZubehoehrlistenImport()
        Try
            ' Zubehördatei wählen.
            Dim datei As New OpenFileDialog
            datei.Title = "Klaes Zubehördatei wählen"
            datei.Filter = "Klaes Zubehördatei(*.Z10)|*.Z10|Alle Dateien(*.*)|*.*"
            If datei.ShowDialog = DialogResult.OK Then
                ' prüfen, ob die Datei existiert.
                Dim datei_info As New FileInfo(datei.FileName)
                If datei_info.Exists Then
                    ' wenn die Datei existiert, wird sie eingelesen.
                    Using r As New StreamReader(datei.FileName)
                    Dim auftragsbeschreibung As String = String.Empty
                    Dim kommission As String = String.Empty
                    Dim datensaetze As New List(Of Artikel)
                    While r.EndOfStream = False
                        Dim zeile() As String = Split(r.ReadLine, ";")
                        ' The field count decides the kind of line. Exactly two fields is a header
                        ' line, and seven or more is an article line. Lines with one or three to
                        ' six fields are ignored.
                        Select Case zeile.Length
                            ' A later two-field line overwrites the remark and commission set by
                            ' an earlier one.
                            Case 2
                                'das erste Feld ist die Auftragsbemerkung
                                Startform.TextBoxAuftragsbemerkung.Text = zeile(0)
                                'das zweite Feld ist die Kommission
                                Startform.TextBoxKommission.Text = zeile(1)
                            Case Is >= 7

                                Dim gewicht As Double = 0
                                If IsNumeric(zeile(5)) Then
                                    ' Uses the same comma-to-dot conversion as the CSV import. The
                                    ' call below passes fields 0 and 2, the weight, and fields 1
                                    ' and 6, with every other argument empty.
                                    gewicht = Val(Replace(zeile(5), ",", "."))
                                End If
                                'den Artikel in die Auftragsposition hinzufügen. Doppelte Artikelpositionen werden summiert
                                Startform.ArtikelPositionHinzufuegenDoppelteWerdenSummiert(Trim(zeile(0)), Trim(zeile(2)), gewicht, Trim(zeile(1)), "", "", Trim(zeile(6)), "", "", "", "", "")

                        End Select

                    End While
                    End Using

                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Module
