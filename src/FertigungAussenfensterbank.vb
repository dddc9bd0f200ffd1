''' <summary>
''' A form that assembles an order position for a cut-to-size aluminium window sill from
''' semicolon-separated CSV master files. On load it builds six tables in one shared DataSet, binds
''' each table to a combo box, and fills only the type list. Each later list is reloaded from the
''' CSV when the user commits a choice in the combo box above it, in the order type, colour,
''' Ausladung, both side edges, then Antidröhn, and each commit deselects everything below it. The
''' side-edge loaders also set the allowed length range held in two fields. The add button checks
''' that range, then builds a text, passes the output values to Startform and saves the open order.
''' </summary>
Public Class FertigungAussenfensterbank
    ''' <summary>
    ''' Artikelkennzeichen is set to "F" on load, and "F" is the only case the add button handles;
    ''' the other properties of this article are passed unchanged into every position.
    ''' </summary>
    Dim _artikel As New Artikel("", "")
    Dim ds As New DataSet("aussenfensterbank")
    ''' <summary>
    ''' These defaults stay in force until a side-edge load finds numeric length columns. They are
    ''' not reset when type or colour changes, so the range comes from the last combination whose
    ''' side edges were loaded.
    ''' </summary>
    Dim minGesamtlaenge As Integer = 1
    Dim maxGesamtlaenge As Integer = 5999

    ''' <summary>
    ''' Builds all table schemas before binding, so that each DisplayMember names a column that
    ''' already exists. Tables.Clear lets a repeated load rebuild the tables without a
    ''' duplicate-name error. The columns are untyped, so every value is stored as text.
    ''' </summary>
    Private Sub FertigungInnenfensterbank_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        _artikel.Artikelkennzeichen = "F"
        ds.Tables.Clear()
        ds.Tables.Add("typ")
        ds.Tables("typ").Columns.Add("anzeigewert")
        ds.Tables("typ").Columns.Add("ausgabewert")
        ds.Tables("typ").Columns.Add("bildurl")

        ds.Tables.Add("farbe")
        ds.Tables("farbe").Columns.Add("anzeigewert")
        ds.Tables("farbe").Columns.Add("ausgabewert")

        ds.Tables.Add("ausladung")
        ds.Tables("ausladung").Columns.Add("anzeigewert")
        ds.Tables("ausladung").Columns.Add("ausgabewert")

        ds.Tables.Add("seitenkantelinks")
        ds.Tables("seitenkantelinks").Columns.Add("anzeigewert")
        ds.Tables("seitenkantelinks").Columns.Add("ausgabewert")
        ds.Tables("seitenkantelinks").Columns.Add("bildurl")

        ds.Tables.Add("seitenkanterechts")
        ds.Tables("seitenkanterechts").Columns.Add("anzeigewert")
        ds.Tables("seitenkanterechts").Columns.Add("ausgabewert")
        ds.Tables("seitenkanterechts").Columns.Add("bildurl")

        ds.Tables.Add("antidroehn")
        ds.Tables("antidroehn").Columns.Add("anzeigewert")
        ds.Tables("antidroehn").Columns.Add("ausgabewert")

        ' Only anzeigewert is shown; the other columns are read later through SelectedItem as a
        ' DataRowView.
        ComboBoxTyp.DataSource = ds.Tables("typ")
        ComboBoxTyp.DisplayMember = "anzeigewert"

        ComboBoxFarbe.DataSource = ds.Tables("farbe")
        ComboBoxFarbe.DisplayMember = "anzeigewert"

        ComboBoxAusladung.DataSource = ds.Tables("ausladung")
        ComboBoxAusladung.DisplayMember = "anzeigewert"

        ComboBoxSeitenkantentypLinks.DataSource = ds.Tables("seitenkantelinks")
        ComboBoxSeitenkantentypLinks.DisplayMember = "anzeigewert"

        ComboBoxSeitenkantentypRechts.DataSource = ds.Tables("seitenkanterechts")
        ComboBoxSeitenkantentypRechts.DisplayMember = "anzeigewert"


        ComboBoxAntidröhn.DataSource = ds.Tables("antidroehn")
        ComboBoxAntidröhn.DisplayMember = "anzeigewert"

        ' Only the type list is filled here; colour and the lists after it stay empty until the
        ' cascade reaches them.
        TypenEinlesen()

        ' Binding selects the first row. Unselecting blanks the text (a blank Text alone keeps the row
        ' selected under Mono, so choosing it showed nothing) and makes the user choose every value, and
        ' the check in the add button relies on non-empty text.
        ComboBoxTyp.SelectedIndex = -1
        ComboBoxFarbe.SelectedIndex = -1
        ComboBoxAusladung.SelectedIndex = -1
        ComboBoxSeitenkantentypLinks.SelectedIndex = -1
        ComboBoxSeitenkantentypRechts.SelectedIndex = -1
        ComboBoxAntidröhn.SelectedIndex = -1
    End Sub
    Private Sub TypenEinlesen()
        Try
            ds.Tables("typ").Clear()
            ' No separator is added between the customer number and OrdnerFertigung, so any
            ' separator there must come from the setting value itself.
            Dim file As New System.IO.FileInfo(My.Settings.OrdnerStamm & "\" & common.BELSAROKundennummer & My.Settings.OrdnerFertigung & "\FB_Alu.csv")

            ' If the file is missing, the table stays empty and no message is shown.
            If file.Exists Then
                Dim sr As New System.IO.StreamReader(file.FullName)
                ' Lines are split on CR LF only. A file with bare LF line endings comes through as
                ' one line, and split on ";" it becomes a single long row.
                Dim Zeilen() As String = Split(sr.ReadToEnd, vbNewLine)
                sr.Dispose()

                For Each Zeile As String In Zeilen
                    Dim Felder() As String = Split(Zeile, ";")

                    ' Index 13 is read, so a row needs at least 14 fields. Column 2 is shown,
                    ' column 3 is the output value, and column 13 is the image path.
                    If Felder.Length >= 14 Then
                        Dim vorhanden As Boolean = False
                        ' Deduplicates by display value with a linear scan, so the first row with
                        ' a given type name supplies its output value and image; later rows with
                        ' the same name are ignored.
                        For Each i As DataRow In ds.Tables("typ").Rows
                            If i("anzeigewert") = Felder(2) Then vorhanden = True
                        Next

                        If Not vorhanden Then ds.Tables("typ").Rows.Add(Felder(2), Felder(3), Felder(13))
                    End If
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' typ is the output value (column 3) of the chosen type, not its display text. Matching rows
    ''' give colour display from column 4 and output from column 5.
    ''' </summary>
    Private Sub FarbenEinlesen(ByVal typ As String)
        Try
            ds.Tables("farbe").Clear()
            Dim file As New System.IO.FileInfo(My.Settings.OrdnerStamm & "\" & common.BELSAROKundennummer & My.Settings.OrdnerFertigung & "\FB_Alu.csv")

            If file.Exists Then
                Dim sr As New System.IO.StreamReader(file.FullName)
                Dim Zeilen() As String = Split(sr.ReadToEnd, vbNewLine)
                sr.Dispose()

                For Each Zeile As String In Zeilen
                    Dim Felder() As String = Split(Zeile, ";")

                    If Felder.Length >= 6 Then
                        If Felder(3) = typ Then
                            Dim vorhanden As Boolean = False
                            For Each i As DataRow In ds.Tables("farbe").Rows
                                If i("anzeigewert") = Felder(4) Then vorhanden = True
                            Next

                            If Not vorhanden Then ds.Tables("farbe").Rows.Add(Felder(4), Felder(5))
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Filters on the type output (column 3) and the colour output (column 5). Column 6 serves as
    ''' both display and output value.
    ''' </summary>
    Private Sub AusladungEinlesen(ByVal typ As String, ByVal farbe As String)
        Try
            ds.Tables("ausladung").Clear()
            Dim file As New System.IO.FileInfo(My.Settings.OrdnerStamm & "\" & common.BELSAROKundennummer & My.Settings.OrdnerFertigung & "\FB_Alu.csv")

            If file.Exists Then
                Dim sr As New System.IO.StreamReader(file.FullName)
                Dim Zeilen() As String = Split(sr.ReadToEnd, vbNewLine)
                sr.Dispose()

                For Each Zeile As String In Zeilen
                    Dim Felder() As String = Split(Zeile, ";")

                    If Felder.Length >= 7 Then
                        ' With non-short-circuit And both comparisons always run; this is harmless
                        ' because the length check already guarantees both indexes exist.
                        If Felder(3) = typ And Felder(5) = farbe Then
                            Dim vorhanden As Boolean = False
                            For Each i As DataRow In ds.Tables("ausladung").Rows
                                If i("anzeigewert") = Felder(6) Then vorhanden = True
                            Next

                            If Not vorhanden Then ds.Tables("ausladung").Rows.Add(Felder(6), Felder(6))
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Index 12 is the image column, so at least 13 fields are needed. For matching rows, column 9
    ''' is shown, column 10 is the output and column 12 is the image; columns 7 and 8 hold the
    ''' length range.
    ''' </summary>
    Private Sub SeitenkantenEinlesenLinks(ByVal typ As String, ByVal farbe As String, ByVal Ausladung As String)
        Try
            ds.Tables("seitenkantelinks").Clear()
            Dim file As New System.IO.FileInfo(My.Settings.OrdnerStamm & "\" & common.BELSAROKundennummer & My.Settings.OrdnerFertigung & "\FB_Alu.csv")

            If file.Exists Then
                Dim sr As New System.IO.StreamReader(file.FullName)
                Dim Zeilen() As String = Split(sr.ReadToEnd, vbNewLine)
                sr.Dispose()

                For Each Zeile As String In Zeilen
                    Dim Felder() As String = Split(Zeile, ";")

                    If Felder.Length >= 13 Then
                        If Felder(3) = typ And Felder(5) = farbe And Felder(6) = Ausladung Then
                            Dim vorhanden As Boolean = False
                            For Each i As DataRow In ds.Tables("seitenkantelinks").Rows
                                If i("anzeigewert") = Felder(9) Then vorhanden = True
                            Next

                            If Not vorhanden Then ds.Tables("seitenkantelinks").Rows.Add(Felder(9), Felder(10), Felder(12))



                            ' The range is overwritten for every matching row, including rows
                            ' whose side edge was skipped as a duplicate, so the last matching row
                            ' wins. For example, "300" then "400" in column 7 leave the minimum at
                            ' 400. The string is converted implicitly, so "12.5" passes IsNumeric
                            ' and becomes 12.
                            If IsNumeric(Felder(7)) Then minGesamtlaenge = Felder(7)
                            If IsNumeric(Felder(8)) Then maxGesamtlaenge = Felder(8)
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Uses the same filter and columns as the left loader. It is called right after the left one
    ''' with the same arguments, so it sets the same length range again.
    ''' </summary>
    Private Sub SeitenkantenEinlesenRechts(ByVal typ As String, ByVal farbe As String, ByVal Ausladung As String)
        Try
            ds.Tables("seitenkanterechts").Clear()
            Dim file As New System.IO.FileInfo(My.Settings.OrdnerStamm & "\" & common.BELSAROKundennummer & My.Settings.OrdnerFertigung & "\FB_Alu.csv")

            If file.Exists Then
                Dim sr As New System.IO.StreamReader(file.FullName)
                Dim Zeilen() As String = Split(sr.ReadToEnd, vbNewLine)
                sr.Dispose()

                For Each Zeile As String In Zeilen
                    Dim Felder() As String = Split(Zeile, ";")

                    If Felder.Length >= 13 Then
                        If Felder(3) = typ And Felder(5) = farbe And Felder(6) = Ausladung Then
                            Dim vorhanden As Boolean = False
                            For Each i As DataRow In ds.Tables("seitenkanterechts").Rows
                                If i("anzeigewert") = Felder(9) Then vorhanden = True
                            Next

                            If Not vorhanden Then ds.Tables("seitenkanterechts").Rows.Add(Felder(9), Felder(10), Felder(12))

                            If IsNumeric(Felder(7)) Then minGesamtlaenge = Felder(7)
                            If IsNumeric(Felder(8)) Then maxGesamtlaenge = Felder(8)
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Reads a separate file that is not filtered by any selection: column 0 is shown and column 1
    ''' is the output. It is reloaded on each side-edge commit, on either side.
    ''' </summary>
    Private Sub AntidroehnEinlesen()
        Try
            ds.Tables("antidroehn").Clear()
            Dim file As New System.IO.FileInfo(My.Settings.OrdnerStamm & "\" & common.BELSAROKundennummer & My.Settings.OrdnerFertigung & "\FB_Alu_Antidroehn.csv")

            If file.Exists Then
                Dim sr As New System.IO.StreamReader(file.FullName)
                Dim Zeilen() As String = Split(sr.ReadToEnd, vbNewLine)
                sr.Dispose()

                For Each Zeile As String In Zeilen
                    Dim Felder() As String = Split(Zeile, ";")

                    If Felder.Length >= 2 Then
                        Dim vorhanden As Boolean = False
                        For Each i As DataRow In ds.Tables("antidroehn").Rows
                            If i("anzeigewert") = Felder(0) Then vorhanden = True
                        Next

                        If Not vorhanden Then ds.Tables("antidroehn").Rows.Add(Felder(0), Felder(1))
                    End If
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Validates, checks the length against the current range, and then adds one position. The
    ''' combined And evaluates every condition; the six combo checks rely on load and the cascade
    ''' setting unchosen lists to index -1 (blank text).
    ''' </summary>
    Private Sub ButtonHinzufuegen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonHinzufuegen.Click
        Try
            If IsNumeric(TextBoxAnzahl.Text) And IsNumeric(TextBoxGesamtlaenge.Text) And ComboBoxTyp.Text.Length > 0 And ComboBoxFarbe.Text.Length > 0 And ComboBoxAusladung.Text.Length > 0 And ComboBoxSeitenkantentypLinks.Text.Length > 0 And ComboBoxSeitenkantentypRechts.Text.Length > 0 And ComboBoxAntidröhn.Text.Length > 0 Then
                ' The bounds are inclusive. With the defaults, 5999 passes and 6000 shows the
                ' range message.
                If CInt(TextBoxGesamtlaenge.Text) >= minGesamtlaenge And CInt(TextBoxGesamtlaenge.Text) <= maxGesamtlaenge Then
                    ' Any identifier other than "F" falls through, so nothing is added and no
                    ' message appears.
                    Select Case _artikel.Artikelkennzeichen
                        Case Is = "F"
                            Dim Typ As DataRowView = CType(ComboBoxTyp.SelectedItem, DataRowView)
                            Dim Farbe As DataRowView = CType(ComboBoxFarbe.SelectedItem, DataRowView)
                            Dim Ausladung As DataRowView = CType(ComboBoxAusladung.SelectedItem, DataRowView)
                            Dim SeitenkantentypLinks As DataRowView = CType(ComboBoxSeitenkantentypLinks.SelectedItem, DataRowView)
                            Dim Seitenkantentyp As DataRowView = CType(ComboBoxSeitenkantentypRechts.SelectedItem, DataRowView)
                            Dim Antidröhn As DataRowView = CType(ComboBoxAntidröhn.SelectedItem, DataRowView)
                            ' Builds the human-readable position text. The "SK Farbe" line carries
                            ' the Antidröhn display value, and only the Typ line has a tab after
                            ' its label.
                            Dim maßtext As String = ""
                            maßtext &= "ALU Fensterbank im Zuschnitt:" & vbCrLf
                            maßtext &= "Typ: " & vbTab & Typ("anzeigewert") & vbCrLf
                            maßtext &= "Farbe: " & Farbe("anzeigewert") & vbCrLf
                            maßtext &= "Ausladung: " & Ausladung("anzeigewert") & vbCrLf
                            maßtext &= "SK ls: " & SeitenkantentypLinks("anzeigewert") & vbCrLf
                            maßtext &= "SK rs: " & Seitenkantentyp("anzeigewert") & vbCrLf
                            maßtext &= "SK Farbe: " & Antidröhn("anzeigewert") & vbCrLf
                            maßtext &= "Fertigmaß (mm): " & TextBoxGesamtlaenge.Text & vbCrLf
                            maßtext &= "Positionstext: " & TextBoxPositionstext.Text

                            ' The arguments are positional. The output values of type, colour and
                            ' Ausladung, the fixed "01", the length text, both side edges, the
                            ' position text and the Antidröhn output must stay in this order.
                            ' Quantity and length are passed as the raw text box strings.
                            Startform.ArtikelPositionHinzufuegenAussenfensterbank(_artikel.BELSAROArtikelnummer, maßtext, TextBoxAnzahl.Text, _artikel.Lieferantenartikelnummer, _artikel.EAN, _artikel.VPE, _artikel.Mengeneinheit, _artikel.Min, _artikel.Max, _artikel.Richtmenge, _artikel.Lagerort, "", "", "", "", Typ("ausgabewert"), Farbe("ausgabewert"), Ausladung("ausgabewert"), "01", TextBoxGesamtlaenge.Text, SeitenkantentypLinks("ausgabewert"), Seitenkantentyp("ausgabewert"), TextBoxPositionstext.Text, Antidröhn("ausgabewert"), "")

                            ' The order is saved after every added position. Afterwards only
                            ' quantity, length and position text are cleared; the combo selections
                            ' stay, so the next piece with the same configuration needs only new
                            ' numbers.
                            OrderFunktionen.letzteOffeneBestellungSpeichern()
                            TextBoxAnzahl.Text = String.Empty
                            TextBoxGesamtlaenge.Text = String.Empty
                            TextBoxPositionstext.Text = String.Empty
                    End Select
                Else
                    ' Shows the range currently in force, which may come from the last side-edge
                    ' load.
                    MsgBox("Bitte Gesamtlänge prüfen!" & vbCrLf & vbCrLf & "Kleinstmögliche Gesamtlänge: " & minGesamtlaenge & vbCrLf & "Größtmögliche Gesamtlänge: " & maxGesamtlaenge, , "Fehler")
                End If


            Else
                MsgBox("Eingaben prüfen!")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted fires only on user choices, so the SelectedIndex = -1 resets below
    ''' do not cascade into further reloads. Only the colour table is reloaded here; the tables
    ''' below keep their old rows but are deselected. The empty Catch swallows errors such as a
    ''' missing selection.
    ''' </summary>
    Private Sub ComboBoxTyp_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxTyp.SelectionChangeCommitted
        Try
            Dim TypZeile As DataRowView = CType(ComboBoxTyp.SelectedItem, DataRowView)
            FarbenEinlesen(TypZeile.Item("ausgabewert"))
            ComboBoxFarbe.SelectedIndex = -1
            ComboBoxAusladung.SelectedIndex = -1
            ComboBoxSeitenkantentypLinks.SelectedIndex = -1
            ComboBoxSeitenkantentypRechts.SelectedIndex = -1
            ComboBoxAntidröhn.SelectedIndex = -1
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Passes the output values of type and colour. The type is read again from its combo box, so
    ''' both must still be selected.
    ''' </summary>
    Private Sub ComboBoxFarbe_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxFarbe.SelectionChangeCommitted
        Try
            Dim TypZeile As DataRowView = CType(ComboBoxTyp.SelectedItem, DataRowView)
            Dim FarbeZeile As DataRowView = CType(ComboBoxFarbe.SelectedItem, DataRowView)
            AusladungEinlesen(TypZeile.Item("ausgabewert"), FarbeZeile.Item("ausgabewert"))

            ComboBoxAusladung.SelectedIndex = -1
            ComboBoxSeitenkantentypLinks.SelectedIndex = -1
            ComboBoxSeitenkantentypRechts.SelectedIndex = -1
            ComboBoxAntidröhn.SelectedIndex = -1
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Loads both side-edge lists from the same three output values, which also replaces the length
    ''' range checked by the add button.
    ''' </summary>
    Private Sub ComboBoxAusladung_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxAusladung.SelectionChangeCommitted
        Try
            Dim TypZeile As DataRowView = CType(ComboBoxTyp.SelectedItem, DataRowView)
            Dim FarbeZeile As DataRowView = CType(ComboBoxFarbe.SelectedItem, DataRowView)
            Dim AusladungZeile As DataRowView = CType(ComboBoxAusladung.SelectedItem, DataRowView)
            SeitenkantenEinlesenLinks(TypZeile.Item("ausgabewert"), FarbeZeile.Item("ausgabewert"), AusladungZeile.Item("ausgabewert"))
            SeitenkantenEinlesenRechts(TypZeile.Item("ausgabewert"), FarbeZeile.Item("ausgabewert"), AusladungZeile.Item("ausgabewert"))
            ComboBoxSeitenkantentypLinks.SelectedIndex = -1
            ComboBoxSeitenkantentypRechts.SelectedIndex = -1
            ComboBoxAntidröhn.SelectedIndex = -1
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Both side-edge commits only reload the Antidröhn list. They do not reset its selection here,
    ''' and they do not depend on which side edge was chosen.
    ''' </summary>
    Private Sub ComboBoxSeitenkantentyp_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxSeitenkantentypLinks.SelectionChangeCommitted
        AntidroehnEinlesen()
    End Sub

    Private Sub ComboBoxSeitenkantentypRechts_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxSeitenkantentypRechts.SelectionChangeCommitted
        AntidroehnEinlesen()
    End Sub

    ''' <summary>
    ''' Allows the digits 0–9 (codes 48–57) and backspace (8); every other key, including minus and
    ''' decimal separators, is swallowed. Pasted text bypasses KeyPress, so the IsNumeric check in
    ''' the add button is still needed.
    ''' </summary>
    Private Sub TextBoxGesamtlaenge_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxGesamtlaenge.KeyPress
        Dim keyAscii As Integer
        keyAscii = Asc(e.KeyChar)
        If (keyAscii >= 48 AndAlso keyAscii <= 57) OrElse keyAscii = 8 Then
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Applies the same digits-and-backspace filter to the quantity.
    ''' </summary>
    Private Sub TextBoxAnzahl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxAnzahl.KeyPress
        Dim keyAscii As Integer
        keyAscii = Asc(e.KeyChar)
        If (keyAscii >= 48 AndAlso keyAscii <= 57) OrElse keyAscii = 8 Then
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Opens the image of the selected left side edge. With nothing selected, the cast yields
    ''' Nothing, Item throws, and the empty Catch makes the click do nothing.
    ''' </summary>
    Private Sub PictureBoxLinks_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBoxLinks.Click
        Try
            Dim bildurl As String = CType(ComboBoxSeitenkantentypLinks.SelectedItem, DataRowView).Item("bildurl")
            Dim bildanzeige As New artikelbildAnzeige(bildurl)
            bildanzeige.ShowDialog()
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Opens the image of the selected right side edge in the same way, with the same silent result
    ''' when nothing is selected.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Try
            Dim bildurl As String = CType(ComboBoxSeitenkantentypRechts.SelectedItem, DataRowView).Item("bildurl")
            Dim bildanzeige As New artikelbildAnzeige(bildurl)
            bildanzeige.ShowDialog()
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Opens the image of the selected type, taken from CSV column 13.
    ''' </summary>
    Private Sub PictureBoxTyp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBoxTyp.Click
        Try
            Dim bildurl As String = CType(ComboBoxTyp.SelectedItem, DataRowView).Item("bildurl")
            Dim bildanzeige As New artikelbildAnzeige(bildurl)
            bildanzeige.ShowDialog()
        Catch

        End Try
    End Sub
End Class
