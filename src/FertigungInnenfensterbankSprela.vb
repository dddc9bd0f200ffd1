' Lets the user configure a Werzalit window sill cut to size through a chain of dependent combo
' boxes, then adds it as an order position. The lists come from semicolon-separated files in the
' customer's production folder. werzalit.csv supplies types, colours, Ausladung values, side edge
' types and length limits, and werzalit_sk_farben.csv supplies side edge colours. Each committed
' choice reloads the next list, filtered by the ausgabewert of the earlier choices, and deselects
' everything below it, so the user works through type, colour, Ausladung, side edges and then edge
' colour. The DataSet tables bound to the combos and the min/max length fields are the state
' shared between the readers, the handlers and the Add button.
Imports System.IO
Public Class FertigungInnenfensterbankSprela
    ''' <summary>
    ''' Load sets Artikelkennzeichen to "W", which is the only case the Add button acts on. The
    ''' remaining properties are passed unchanged to Startform.
    ''' </summary>
    Private _artikel As New Artikel("", "")
    ''' <summary>
    ''' Holds one lookup table per combo box. Each row keeps the shown text (anzeigewert) apart from
    ''' the code used for filtering and ordering (ausgabewert), and the side edge tables also keep
    ''' an image path (bildurl).
    ''' </summary>
    Private ds As New DataSet("innenfensterbank")
    ''' <summary>
    ''' These are the fallback limits for the entered length. The side edge readers replace them
    ''' from columns 7 and 8 of matching rows, and nothing resets them when type or colour changes,
    ''' so the limits from the last Ausladung choice stay in force.
    ''' </summary>
    Dim minGesamtlaenge As Integer = 1
    Dim maxGesamtlaenge As Integer = 5999

    Private Sub FertigungInnenfensterbank_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Legt den Artikelkenner fest auf Werzalit
        _artikel.Artikelkennzeichen = "W"

        ' DataTableCollection.Add throws DuplicateNameException for a name that already exists, so
        ' the tables are dropped before they are rebuilt.
        ds.Tables.Clear()
        ds.Tables.Add("typ")
        ds.Tables("typ").Columns.Add("anzeigewert")
        ds.Tables("typ").Columns.Add("ausgabewert")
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
        ds.Tables.Add("seitenkantefarben")
        ds.Tables("seitenkantefarben").Columns.Add("anzeigewert")
        ds.Tables("seitenkantefarben").Columns.Add("ausgabewert")

        ' No ValueMember is set, so the handlers cast SelectedItem to DataRowView and read
        ' ausgabewert from it themselves.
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
        ComboBoxSeitenkantenfarben.DataSource = ds.Tables("seitenkantefarben")
        ComboBoxSeitenkantenfarben.DisplayMember = "anzeigewert"

        ' Only the type list is filled here; each of the other lists is filled by the handler of
        ' the combo above it.
        TypenEinlesen()

        ' Binding a filled list would show its first entry as chosen. Unselecting clears the text (a
        ' blank Text alone keeps the entry selected under Mono, so choosing it showed nothing) and makes the
        ' user pick one, because the Add check only tests that each Text is non-empty.
        ComboBoxTyp.SelectedIndex = -1
        ComboBoxFarbe.SelectedIndex = -1
        ComboBoxAusladung.SelectedIndex = -1
        ComboBoxSeitenkantentypLinks.SelectedIndex = -1
        ComboBoxSeitenkantentypRechts.SelectedIndex = -1
        ComboBoxSeitenkantenfarben.SelectedIndex = -1
    End Sub

    Private Sub TypenEinlesen()
        Try
            ' Rows are cleared first, so a reload never mixes old and new entries.
            ds.Tables("typ").Clear()
            ' No separator is added between BELSAROKundennummer and OrdnerFertigung, so any
            ' separator there has to come from the setting itself.
            Dim f As New FileInfo(My.Settings.OrdnerStamm & "\" & BELSAROKundennummer & My.Settings.OrdnerFertigung & "\" & "werzalit.csv")
            ' If the file is missing, the list simply stays empty and no message is shown.
            If f.Exists = True Then
                Dim sReader As New StreamReader(f.FullName)
                ' The whole file is read at once and split on CR LF. Each piece is then split on
                ' semicolons, and the field positions below index into that array.
                Dim zeileninhalt() As String = Split(sReader.ReadToEnd(), ControlChars.CrLf)
                sReader.Dispose()

                Dim jedezeile() As String
                For Each einzelzeile As String In zeileninhalt
                    jedezeile = Split(einzelzeile, ";")

                    ' Lines with fewer than 4 fields, such as a trailing empty line, are skipped,
                    ' because index 3 would otherwise be out of range.
                    If jedezeile.Length >= 4 Then
                        Dim exists As Boolean = False
                        ' Duplicates are found by a linear scan on the shown text, and the first
                        ' row wins. For example, rows "…;Classic;A" and "…;Classic;B" give one
                        ' entry, Classic, whose ausgabewert is A.
                        For Each datensatz As DataRow In ds.Tables("typ").Rows
                            If datensatz("anzeigewert") = jedezeile(2) Then
                                exists = True
                            End If
                        Next
                        If exists = False Then
                            ds.Tables("typ").Rows.Add(jedezeile(2), jedezeile(3))
                        End If

                    End If

                Next
            End If

        Catch ex As Exception
            ' Any read error is shown to the user, and whatever rows were added before the error
            ' remain in the list.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Lists the colours of one type: rows whose column 3 equals the type's ausgabewert supply the
    ''' shown text (column 4) and the code (column 5).
    ''' </summary>
    Private Sub FarbenEinlesen(ByVal typ As String)
        Try
            ds.Tables("farbe").Clear()
            Dim f As New FileInfo(My.Settings.OrdnerStamm & "\" & BELSAROKundennummer & My.Settings.OrdnerFertigung & "\" & "werzalit.csv")
            If f.Exists = True Then
                Dim sReader As New StreamReader(f.FullName)
                Dim zeileninhalt() As String = Split(sReader.ReadToEnd(), ControlChars.CrLf)
                sReader.Dispose()

                Dim jedezeile() As String
                For Each einzelzeile As String In zeileninhalt
                    jedezeile = Split(einzelzeile, ";")

                    ' Column 5 is the last one read, so 6 fields are the minimum.
                    If jedezeile.Length >= 6 Then
                        If jedezeile(3) = typ Then
                            Dim exists As Boolean = False
                            For Each datensatz As DataRow In ds.Tables("farbe").Rows
                                If datensatz("anzeigewert") = jedezeile(4) Then
                                    exists = True
                                End If
                            Next
                            If exists = False Then
                                ds.Tables("farbe").Rows.Add(jedezeile(4), jedezeile(5))
                            End If
                        End If
                    End If

                Next
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Lists the Ausladung values for a type and colour, matching column 3 against the type code
    ''' and column 5 against the colour code.
    ''' </summary>
    Private Sub AusladungEinlesen(ByVal typ As String, ByVal farbe As String)
        Try
            ds.Tables("ausladung").Clear()
            Dim f As New FileInfo(My.Settings.OrdnerStamm & "\" & BELSAROKundennummer & My.Settings.OrdnerFertigung & "\" & "werzalit.csv")
            If f.Exists = True Then
                Dim sReader As New StreamReader(f.FullName)
                Dim zeileninhalt() As String = Split(sReader.ReadToEnd(), ControlChars.CrLf)
                sReader.Dispose()

                Dim jedezeile() As String
                For Each einzelzeile As String In zeileninhalt
                    jedezeile = Split(einzelzeile, ";")

                    If jedezeile.Length >= 7 Then
                        If jedezeile(3) = typ And jedezeile(5) = farbe Then
                            Dim exists As Boolean = False
                            For Each datensatz As DataRow In ds.Tables("ausladung").Rows
                                If datensatz("anzeigewert") = jedezeile(6) Then
                                    exists = True
                                End If
                            Next
                            If exists = False Then
                                ' Column 6 is used both as the shown text and as the code, and the
                                ' side edge readers later compare it against column 6 again.
                                ds.Tables("ausladung").Rows.Add(jedezeile(6), jedezeile(6))
                            End If
                        End If
                    End If

                Next
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the left side edge list from rows matching type, colour and Ausladung, taking the
    ''' shown text from column 9, the code from column 10 and the image path from column 12. It also
    ''' takes the length limits from those rows.
    ''' </summary>
    Private Sub SeitenkantenEinlesenLinks(ByVal typ As String, ByVal farbe As String, ByVal Ausladung As String)
        Try
            ds.Tables("seitenkantelinks").Clear()
            Dim f As New FileInfo(My.Settings.OrdnerStamm & "\" & BELSAROKundennummer & My.Settings.OrdnerFertigung & "\" & "werzalit.csv")
            If f.Exists = True Then
                Dim sReader As New StreamReader(f.FullName)
                Dim zeileninhalt() As String = Split(sReader.ReadToEnd(), ControlChars.CrLf)
                sReader.Dispose()

                Dim jedezeile() As String
                For Each einzelzeile As String In zeileninhalt
                    jedezeile = Split(einzelzeile, ";")

                    ' Column 12 is the highest index read, so rows need at least 13 fields.
                    If jedezeile.Length >= 13 Then
                        If jedezeile(3) = typ And jedezeile(5) = farbe And jedezeile(6) = Ausladung Then

                            Dim exists As Boolean = False
                            For Each datensatz As DataRow In ds.Tables("seitenkantelinks").Rows
                                If datensatz("anzeigewert") = jedezeile(9) Then
                                    exists = True
                                End If
                            Next
                            If exists = False Then
                                ds.Tables("seitenkantelinks").Rows.Add(jedezeile(9), jedezeile(10), jedezeile(12))
                            End If
                            '-----
                            If IsNumeric(jedezeile(7)) = True Then
                                minGesamtlaenge = CInt(jedezeile(7))
                            End If
                            If IsNumeric(jedezeile(8)) = True Then
                                maxGesamtlaenge = CInt(jedezeile(8))
                            End If
                            '------
                        End If
                    End If

                Next
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same file, filter and columns as the left side, so both edge lists get the same
    ''' entries and the limits end up the same.
    ''' </summary>
    Private Sub SeitenkantenEinlesenRechts(ByVal typ As String, ByVal farbe As String, ByVal Ausladung As String)
        Try
            ds.Tables("seitenkanterechts").Clear()
            Dim f As New FileInfo(My.Settings.OrdnerStamm & "\" & BELSAROKundennummer & My.Settings.OrdnerFertigung & "\" & "werzalit.csv")
            If f.Exists = True Then
                Dim sReader As New StreamReader(f.FullName)
                Dim zeileninhalt() As String = Split(sReader.ReadToEnd(), ControlChars.CrLf)
                sReader.Dispose()

                Dim jedezeile() As String
                For Each einzelzeile As String In zeileninhalt
                    jedezeile = Split(einzelzeile, ";")

                    If jedezeile.Length >= 13 Then
                        If jedezeile(3) = typ And jedezeile(5) = farbe And jedezeile(6) = Ausladung Then

                            Dim exists As Boolean = False
                            For Each datensatz As DataRow In ds.Tables("seitenkanterechts").Rows
                                If datensatz("anzeigewert") = jedezeile(9) Then
                                    exists = True
                                End If
                            Next
                            If exists = False Then
                                ds.Tables("seitenkanterechts").Rows.Add(jedezeile(9), jedezeile(10), jedezeile(12))
                            End If

                            If IsNumeric(jedezeile(7)) = True Then
                                minGesamtlaenge = CInt(jedezeile(7))
                            End If
                            If IsNumeric(jedezeile(8)) = True Then
                                maxGesamtlaenge = CInt(jedezeile(8))
                            End If

                        End If
                    End If

                Next
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Lists the colours for one side edge code from werzalit_sk_farben.csv, where column 0 is the
    ''' edge code, column 1 the shown text and column 2 the code.
    ''' </summary>
    Private Sub SeitenkantenfarbenEinlesen(ByVal Seitenkantentyp As String)
        Try
            ds.Tables("seitenkantefarben").Clear()
            Dim f As New FileInfo(My.Settings.OrdnerStamm & "\" & BELSAROKundennummer & My.Settings.OrdnerFertigung & "\" & "werzalit_sk_farben.csv")
            If f.Exists = True Then
                Dim sReader As New StreamReader(f.FullName)
                Dim zeileninhalt() As String = Split(sReader.ReadToEnd(), ControlChars.CrLf)
                sReader.Dispose()

                Dim jedezeile() As String
                For Each einzelzeile As String In zeileninhalt
                    jedezeile = Split(einzelzeile, ";")

                    If jedezeile.Length >= 3 Then
                        If jedezeile(0) = Seitenkantentyp Then
                            Dim exists As Boolean = False
                            For Each datensatz As DataRow In ds.Tables("seitenkantefarben").Rows
                                If datensatz("anzeigewert") = jedezeile(1) Then
                                    exists = True
                                End If
                            Next
                            If exists = False Then
                                ds.Tables("seitenkantefarben").Rows.Add(jedezeile(1), jedezeile(2))
                            End If
                        End If
                    End If

                Next
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' The Add button checks the inputs, writes the position to Startform and saves the open order.
    ''' Invalid input gets a message, and any exception is shown via MsgBox.
    ''' </summary>
    Private Sub ButtonHinzufuegen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonHinzufuegen.Click
        ' The first check only tests that both text boxes are numeric and that every combo shows
        ' some text. A combo with text but no selected item casts to Nothing, and the .Item access
        ' then throws into the Catch below.
        Try
            'Überprüfen der Daten
            If IsNumeric(TextBoxAnzahl.Text) = True And IsNumeric(TextBoxGesamtlaenge.Text) = True And ComboBoxTyp.Text.Length > 0 And ComboBoxFarbe.Text.Length > 0 And ComboBoxAusladung.Text.Length > 0 And ComboBoxSeitenkantentypLinks.Text.Length > 0 And ComboBoxSeitenkantentypRechts.Text.Length > 0 And ComboBoxSeitenkantenfarben.Text.Length > 0 Then

                'Längenüberprüfung
                If CInt(TextBoxGesamtlaenge.Text) >= minGesamtlaenge And CInt(TextBoxGesamtlaenge.Text) <= maxGesamtlaenge Then
                    ' Only Werzalit ("W") is handled. Any other code falls through without adding
                    ' anything and without a message.
                    Select Case _artikel.Artikelkennzeichen
                        Case "W" 'Werzalit
                            Dim werz_typ As DataRowView = CType(ComboBoxTyp.SelectedItem, DataRowView)
                            Dim werz_farbe As DataRowView = CType(ComboBoxFarbe.SelectedItem, DataRowView)
                            Dim werz_ausladung As DataRowView = CType(ComboBoxAusladung.SelectedItem, DataRowView)
                            ' The cut number is fixed at "01" for every position added here.
                            Dim werz_zuschnittnr As String = "01"
                            Dim werz_seitenteil_links As DataRowView = CType(ComboBoxSeitenkantentypLinks.SelectedItem, DataRowView)
                            Dim werz_seitenteil_rechts As DataRowView = CType(ComboBoxSeitenkantentypRechts.SelectedItem, DataRowView)
                            Dim werz_seitenkantenfarbe As DataRowView = CType(ComboBoxSeitenkantenfarben.SelectedItem, DataRowView)

                            ' The remark is built from the shown texts so a person can read it,
                            ' while the call below passes the ausgabewert codes. The lines are
                            ' separated by CR LF, and type is followed by a tab.
                            Dim artikelbemerkung As String = String.Empty
                            artikelbemerkung &= "FB Werzalit im Zuschnitt:" & ControlChars.CrLf
                            artikelbemerkung &= "Typ: " & ControlChars.Tab & werz_typ.Item("anzeigewert") & ControlChars.CrLf
                            artikelbemerkung &= "Farbe: " & werz_farbe.Item("anzeigewert") & ControlChars.CrLf
                            artikelbemerkung &= "Ausladung: " & werz_ausladung.Item("anzeigewert") & ControlChars.CrLf
                            artikelbemerkung &= "SK ls: " & werz_seitenteil_links.Item("anzeigewert") & ControlChars.CrLf
                            artikelbemerkung &= "SK rs: " & werz_seitenteil_rechts.Item("anzeigewert") & ControlChars.CrLf
                            artikelbemerkung &= "SK Farbe: " & werz_seitenkantenfarbe.Item("anzeigewert") & ControlChars.CrLf
                            artikelbemerkung &= "Fertigmaß (mm): " & TextBoxGesamtlaenge.Text & ControlChars.CrLf
                            artikelbemerkung &= "Positionstext: " & TextBoxPositionstext.Text

                            ' The empty strings and the TextBoxGesamtlaenge text are passed
                            ' positionally, so their order must match the parameter list of
                            ' ArtikelPositionHinzufuegenInnenfensterbankWerzalit. Quantity is
                            ' passed as a Double, and length is passed as the raw text.
                            Startform.ArtikelPositionHinzufuegenInnenfensterbankWerzalit(_artikel.BELSAROArtikelnummer, artikelbemerkung, CDbl(TextBoxAnzahl.Text), _artikel.Lieferantenartikelnummer, _artikel.EAN, _artikel.VPE, _artikel.Mengeneinheit, _artikel.Min, _artikel.Max, _artikel.Richtmenge, _artikel.Lagerort, "", "", "", "", werz_typ.Item("ausgabewert"), werz_farbe.Item("ausgabewert"), werz_ausladung.Item("ausgabewert"), werz_zuschnittnr, TextBoxGesamtlaenge.Text, werz_seitenteil_links.Item("ausgabewert"), werz_seitenteil_rechts.Item("ausgabewert"), TextBoxPositionstext.Text, werz_seitenkantenfarbe.Item("ausgabewert"), "")
                            ' The open order is saved straight after each added position.
                            letzteOffeneBestellungSpeichern()

                            ' Only quantity, length and position text are cleared. The combo
                            ' selections stay, so several lengths of the same configuration can be
                            ' added one after another.
                            TextBoxAnzahl.Text = String.Empty
                            TextBoxGesamtlaenge.Text = String.Empty
                            TextBoxPositionstext.Text = String.Empty
                    End Select
                Else
                    ' The inclusive limits are shown. With limits of 300 and 4000, an entry of
                    ' 4500 or 299 ends up here, while 300 and 4000 pass.
                    MsgBox("Bitte Gesamtlänge prüfen!" & ControlChars.CrLf & ControlChars.CrLf & "Kleinstmögliche Gesamtlänge: " & minGesamtlaenge & ControlChars.CrLf & "Größtmögliche Gesamtlänge: " & maxGesamtlaenge, MsgBoxStyle.OkOnly, "Fehler")
                End If
            Else
                MsgBox("Eingaben prüfen!")
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' A committed type choice reloads the colours for the type's ausgabewert. Any exception, for
    ''' example when nothing is selected, is swallowed without a message.
    ''' </summary>
    Private Sub ComboBoxTyp_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxTyp.SelectionChangeCommitted
        Try
            Dim typ As DataRowView = CType(ComboBoxTyp.SelectedItem, DataRowView)
            FarbenEinlesen(typ.Item("ausgabewert"))
            ' SelectionChangeCommitted fires only on user choices, so setting SelectedIndex here
            ' does not trigger the lower handlers. Their lists keep their old rows until the next
            ' level is chosen.
            ComboBoxFarbe.SelectedIndex = -1
            ComboBoxAusladung.SelectedIndex = -1
            ComboBoxSeitenkantentypLinks.SelectedIndex = -1
            ComboBoxSeitenkantentypRechts.SelectedIndex = -1
            ComboBoxSeitenkantenfarben.SelectedIndex = -1
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Needs both type and colour to be selected, since either missing item throws into the empty
    ''' Catch and no Ausladung values load.
    ''' </summary>
    Private Sub ComboBoxFarbe_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxFarbe.SelectionChangeCommitted
        Try
            Dim typ As DataRowView = CType(ComboBoxTyp.SelectedItem, DataRowView)
            Dim farbe As DataRowView = CType(ComboBoxFarbe.SelectedItem, DataRowView)
            AusladungEinlesen(typ.Item("ausgabewert"), farbe.Item("ausgabewert"))
            ComboBoxAusladung.SelectedIndex = -1
            ComboBoxSeitenkantentypLinks.SelectedIndex = -1
            ComboBoxSeitenkantentypRechts.SelectedIndex = -1
            ComboBoxSeitenkantenfarben.SelectedIndex = -1
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Both edge lists are reloaded from the same three codes, and this is also the step that sets
    ''' the length limits used by the Add button.
    ''' </summary>
    Private Sub ComboBoxAusladung_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxAusladung.SelectionChangeCommitted
        Try
            Dim typ As DataRowView = CType(ComboBoxTyp.SelectedItem, DataRowView)
            Dim farbe As DataRowView = CType(ComboBoxFarbe.SelectedItem, DataRowView)
            Dim ausladung As DataRowView = CType(ComboBoxAusladung.SelectedItem, DataRowView)
            SeitenkantenEinlesenLinks(typ.Item("ausgabewert"), farbe.Item("ausgabewert"), ausladung.Item("ausgabewert"))
            ' Both readers write the same limit fields, and the right-hand reader runs second.
            SeitenkantenEinlesenRechts(typ.Item("ausgabewert"), farbe.Item("ausgabewert"), ausladung.Item("ausgabewert"))
            ComboBoxSeitenkantentypLinks.SelectedIndex = -1
            ComboBoxSeitenkantentypRechts.SelectedIndex = -1
            ComboBoxSeitenkantenfarben.SelectedIndex = -1
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Chooses which side edge code drives the colour list. If the trimmed left code is blank or
    ''' "0", the right edge's code is used; otherwise the left one is. For example, left "0" with
    ''' right "R2" loads colours for R2. If the left combo has no selection, the first .Item access
    ''' throws into the empty Catch and no colours load.
    ''' </summary>
    Private Sub SeitenkantenfarbenEinlesen()
        Try
            Dim werz_seitenteil_links As DataRowView = CType(ComboBoxSeitenkantentypLinks.SelectedItem, DataRowView)
            Dim werz_seitenteil_rechts As DataRowView = CType(ComboBoxSeitenkantentypRechts.SelectedItem, DataRowView)
            Dim auszugebendeSeitenkante As String = CStr(werz_seitenteil_links.Item("ausgabewert")).Trim()
            ' The trimmed value is used only for this decision. The Case Else branch passes the
            ' left code untrimmed.
            Select Case auszugebendeSeitenkante
                Case ""
                    SeitenkantenfarbenEinlesen(CStr(werz_seitenteil_rechts("ausgabewert")))
                Case "0"
                    SeitenkantenfarbenEinlesen(CStr(werz_seitenteil_rechts("ausgabewert")))
                Case Else
                    SeitenkantenfarbenEinlesen(werz_seitenteil_links.Item("ausgabewert"))
            End Select
            ComboBoxSeitenkantenfarben.SelectedIndex = -1
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Choosing either edge reruns the colour selection, which considers both edges together.
    ''' </summary>
    Private Sub ComboBoxSeitenkantentyp_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxSeitenkantentypLinks.SelectionChangeCommitted
        Call SeitenkantenfarbenEinlesen()
    End Sub

    Private Sub ComboBoxSeitenkantentypRechts_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxSeitenkantentypRechts.SelectionChangeCommitted
        Call SeitenkantenfarbenEinlesen()
    End Sub


    ''' <summary>
    ''' Keys other than the digits and backspace are marked handled and never reach the box. That
    ''' excludes signs and decimal separators, so typed lengths are whole numbers, matching the CInt
    ''' in the length check.
    ''' </summary>
    Private Sub TextBoxGesamtlaenge_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxGesamtlaenge.KeyPress
        Dim charKey As Integer = Asc(e.KeyChar)
        If charKey < 48 OrElse charKey > 57 Then
            '0-9 hex 30-39
            If charKey <> 8 Then
                'keep backspace
                e.Handled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' The same digit-only filter applies to the quantity, so a typed quantity is a whole number
    ''' even though it is passed on as a Double.
    ''' </summary>
    Private Sub TextBoxAnzahl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxAnzahl.KeyPress
        Dim charKey As Integer = Asc(e.KeyChar)
        If charKey < 48 OrElse charKey > 57 Then
            '0-9 hex 30-39
            If charKey <> 8 Then
                'keep backspace
                e.Handled = True
            End If
        End If
    End Sub


    ''' <summary>
    ''' Opens a dialog with the image from column 12 of the selected left edge. With nothing
    ''' selected, the cast yields Nothing, the access throws, and the click does nothing.
    ''' </summary>
    Private Sub PictureBoxLinks_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBoxLinks.Click
        Try
            Dim auszugebendeBildurl As String = CType(ComboBoxSeitenkantentypLinks.SelectedItem, DataRowView).Item("bildurl")
            Dim bildAnzeige As New artikelbildAnzeige(auszugebendeBildurl)
            bildAnzeige.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Does the same for the selected right edge's image.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Try
            Dim auszugebendeBildurl As String = CType(ComboBoxSeitenkantentypRechts.SelectedItem, DataRowView).Item("bildurl")
            Dim bildAnzeige As New artikelbildAnzeige(auszugebendeBildurl)
            bildAnzeige.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub
End Class
