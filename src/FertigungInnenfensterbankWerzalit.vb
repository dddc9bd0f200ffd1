''' <summary>
''' Lets the user configure a cut-to-size interior window sill through five cascading combo boxes
''' and add it as an order position. Each box is bound to its own table in ds, and only the type
''' list is filled on load. Each committed choice re-reads a CSV master file, filtered by the output
''' codes of the choices above, to fill the next table and unselect every box below it. Reading the
''' side-edge types also sets the length limits that the add button checks. The add button validates
''' all inputs, builds a multi-line text from the display values, passes the output codes to
''' Startform and then saves the open order.
''' </summary>
Public Class FertigungInnenfensterbankWerzalit

    ''' <summary>
    ''' Supplies the article fields passed with each position; its Artikelkennzeichen, set in Load,
    ''' decides in the add button whether anything is added at all.
    ''' </summary>
    Private _artikel As New Artikel("", "")
    ''' <summary>
    ''' Holds one table per combo box. In each, anzeigewert is shown in the box and ausgabewert is
    ''' used for filtering and output; the side-edge type table also carries bildurl for the picture
    ''' dialog.
    ''' </summary>
    Private ds As New DataSet("innenfensterbank")
    ''' <summary>
    ''' Inclusive length limits in mm checked by the add button. They start at 1 and 5999, are
    ''' overwritten by SeitenkantenEinlesenLinks from matching rows, and keep the values of the last
    ''' read until a later read changes them.
    ''' </summary>
    Private minGesamtlaenge As Integer = 1
    Private maxGesamtlaenge As Integer = 5999

    Private Sub FertigungInnenfensterbank_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only "S" is handled by the Select Case in the add button, so without this assignment no
        ' position would ever be added.
        _artikel.Artikelkennzeichen = "S"
        ' Clearing first keeps the table adds below from failing on names that are already
        ' present.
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
        ds.Tables.Add("seitenkantefarben")
        ds.Tables("seitenkantefarben").Columns.Add("anzeigewert")
        ds.Tables("seitenkantefarben").Columns.Add("ausgabewert")

        ' With a DataTable as source, SelectedItem returns a DataRowView, which is where the
        ' handlers read ausgabewert.
        ComboBoxTyp.DataSource = ds.Tables("typ")
        ComboBoxTyp.DisplayMember = "anzeigewert"
        ComboBoxFarbe.DataSource = ds.Tables("farbe")
        ComboBoxFarbe.DisplayMember = "anzeigewert"
        ComboBoxAusladung.DataSource = ds.Tables("ausladung")
        ComboBoxAusladung.DisplayMember = "anzeigewert"
        ComboBoxSeitenkantentypLinks.DataSource = ds.Tables("seitenkantelinks")
        ComboBoxSeitenkantentypLinks.DisplayMember = "anzeigewert"
        ComboBoxSeitenkantenfarben.DataSource = ds.Tables("seitenkantefarben")
        ComboBoxSeitenkantenfarben.DisplayMember = "anzeigewert"
        ' Only the type list is filled here; the other tables stay empty until the choice above
        ' them is committed.
        TypenEinlesen()
        ' Unselects, which clears the text shown after binding (a blank Text alone keeps the row selected
        ' under Mono, so choosing it showed nothing). The user has to pick each field, and the Add check
        ' tests each box's Text length.
        ComboBoxTyp.SelectedIndex = -1
        ComboBoxFarbe.SelectedIndex = -1
        ComboBoxAusladung.SelectedIndex = -1
        ComboBoxSeitenkantentypLinks.SelectedIndex = -1
        ComboBoxSeitenkantenfarben.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' Fills the type table from sprela.csv, taking the display value from field 2 and the output
    ''' code from field 3 of each row with at least four fields. A missing file leaves the table
    ''' empty. Errors are shown in a message box and leave the table as filled so far.
    ''' </summary>
    Private Sub TypenEinlesen()
        Try
            Dim zeile() As String
            Dim spalte() As String
            Dim binErr As Boolean

            ds.Tables("typ").Clear()
            ' The path joins the master folder, a backslash, the customer number and the
            ' production subfolder; the same file feeds the first four lists.
            Dim info As New IO.FileInfo(My.Settings.OrdnerStamm & "\" & BELSAROKundennummer & My.Settings.OrdnerFertigung & "\sprela.csv")
            If info.Exists = True Then
                Dim sr As New IO.StreamReader(info.FullName)
                ' Lines are split on CR LF; a trailing empty line splits into a single field and
                ' is skipped by the length check.
                zeile = Split(sr.ReadToEnd(), vbCrLf)
                sr.Dispose()
                For Each eintrag As String In zeile
                    spalte = Split(eintrag, ";")
                    If spalte.Length >= 4 Then
                        binErr = False
                        ' Linear duplicate check on the display value, so the first row wins: for
                        ' rows giving "Standard;S1" and "Standard;S2" in fields 2 and 3, only S1
                        ' is kept.
                        For Each daten As DataRow In ds.Tables("typ").Rows
                            If daten("anzeigewert") = spalte(2) Then
                                binErr = True
                            End If
                        Next
                        If binErr = False Then
                            ds.Tables("typ").Rows.Add(New String() {spalte(2), spalte(3)})
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the colour table with fields 4 and 5 of rows whose field 3 equals the chosen type's
    ''' output code, so a colour is tied to its type by the code, not by the shown name.
    ''' </summary>
    Private Sub FarbenEinlesen(ByVal typ As String)
        Try
            Dim zeile() As String
            Dim spalte() As String
            Dim binErr As Boolean

            ' Clearing first drops the colours of an earlier type before the new ones are added.
            ds.Tables("farbe").Clear()
            Dim info As New IO.FileInfo(My.Settings.OrdnerStamm & "\" & BELSAROKundennummer & My.Settings.OrdnerFertigung & "\sprela.csv")
            If info.Exists = True Then
                Dim sr As New IO.StreamReader(info.FullName)
                zeile = Split(sr.ReadToEnd(), vbCrLf)
                sr.Dispose()
                For Each eintrag As String In zeile
                    spalte = Split(eintrag, ";")
                    If spalte.Length >= 6 Then
                        If spalte(3) = typ Then
                            binErr = False
                            For Each daten As DataRow In ds.Tables("farbe").Rows
                                If daten("anzeigewert") = spalte(4) Then
                                    binErr = True
                                End If
                            Next
                            If binErr = False Then
                                ds.Tables("farbe").Rows.Add(New String() {spalte(4), spalte(5)})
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
    ''' Filters on the type code in field 3 and the colour code in field 5, the same field the
    ''' colour read stored as output.
    ''' </summary>
    Private Sub AusladungEinlesen(ByVal typ As String, ByVal farbe As String)
        Try
            Dim zeile() As String
            Dim spalte() As String
            Dim binErr As Boolean

            ds.Tables("ausladung").Clear()
            Dim info As New IO.FileInfo(My.Settings.OrdnerStamm & "\" & BELSAROKundennummer & My.Settings.OrdnerFertigung & "\sprela.csv")
            If info.Exists = True Then
                Dim sr As New IO.StreamReader(info.FullName)
                zeile = Split(sr.ReadToEnd(), vbCrLf)
                sr.Dispose()
                For Each eintrag As String In zeile
                    spalte = Split(eintrag, ";")
                    If spalte.Length >= 7 Then
                        If spalte(3) = typ And spalte(5) = farbe Then
                            binErr = False
                            For Each daten As DataRow In ds.Tables("ausladung").Rows
                                If daten("anzeigewert") = spalte(6) Then
                                    binErr = True
                                End If
                            Next
                            If binErr = False Then
                                ' Field 6 fills both columns, so the shown overhang is also the
                                ' value matched in field 6 by the side-edge read and passed to the
                                ' order.
                                ds.Tables("ausladung").Rows.Add(New String() {spalte(6), spalte(6)})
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
    ''' Needs at least 13 fields because field 12 holds the picture path; rows with fewer are
    ''' ignored completely, including their length limits.
    ''' </summary>
    Private Sub SeitenkantenEinlesenLinks(ByVal typ As String, ByVal farbe As String, ByVal Ausladung As String)
        Try
            Dim zeile() As String
            Dim spalte() As String
            Dim binErr As Boolean

            ds.Tables("seitenkantelinks").Clear()
            Dim info As New IO.FileInfo(My.Settings.OrdnerStamm & "\" & BELSAROKundennummer & My.Settings.OrdnerFertigung & "\sprela.csv")
            If info.Exists = True Then
                Dim sr As New IO.StreamReader(info.FullName)
                zeile = Split(sr.ReadToEnd(), vbCrLf)
                sr.Dispose()
                For Each eintrag As String In zeile
                    spalte = Split(eintrag, ";")
                    If spalte.Length >= 13 Then
                        If spalte(3) = typ And spalte(5) = farbe And spalte(6) = Ausladung Then
                            binErr = False
                            For Each daten As DataRow In ds.Tables("seitenkantelinks").Rows
                                If daten("anzeigewert") = spalte(9) Then
                                    binErr = True
                                End If
                            Next
                            If binErr = False Then
                                ' Stores the display value from field 9, the output code from
                                ' field 10 and the picture path from field 12.
                                ds.Tables("seitenkantelinks").Rows.Add(New String() {spalte(9), spalte(10), spalte(12)})
                            End If
                            ' Limits come from every matching row, not just the first kept one.
                            ' With rows giving 300/2500 and 400/3000, the last row wins and the
                            ' range becomes 400 to 3000. A non-numeric field leaves the previous
                            ' value, which may come from an earlier selection.
                            If IsNumeric(spalte(7)) Then
                                minGesamtlaenge = spalte(7)
                            End If
                            If IsNumeric(spalte(8)) Then
                                maxGesamtlaenge = spalte(8)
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
    ''' Reads a separate file, sprela_sk_farben.csv, in which field 0 is the side-edge type code,
    ''' field 1 the display value and field 2 the output code.
    ''' </summary>
    Private Sub SeitenkantenfarbenEinlesen(ByVal Seitenkantentyp As String)
        Try
            Dim zeile() As String
            Dim spalte() As String
            Dim binErr As Boolean

            ds.Tables("seitenkantefarben").Clear()
            Dim info As New IO.FileInfo(My.Settings.OrdnerStamm & "\" & BELSAROKundennummer & My.Settings.OrdnerFertigung & "\sprela_sk_farben.csv")
            If info.Exists = True Then
                Dim sr As New IO.StreamReader(info.FullName)
                zeile = Split(sr.ReadToEnd(), vbCrLf)
                sr.Dispose()
                For Each eintrag As String In zeile
                    spalte = Split(eintrag, ";")
                    If spalte.Length >= 3 Then
                        If spalte(0) = Seitenkantentyp Then
                            binErr = False
                            For Each daten As DataRow In ds.Tables("seitenkantefarben").Rows
                                If daten("anzeigewert") = spalte(1) Then
                                    binErr = True
                                End If
                            Next
                            If binErr = False Then
                                ds.Tables("seitenkantefarben").Rows.Add(New String() {spalte(1), spalte(2)})
                            End If
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ButtonHinzufuegen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonHinzufuegen.Click
        Try
            ' Every box must show text and both number fields must be numeric before the length
            ' range is checked. Otherwise a general message appears.
            If IsNumeric(TextBoxAnzahl.Text) And IsNumeric(TextBoxGesamtlaenge.Text) And ComboBoxTyp.Text.Length > 0 And ComboBoxFarbe.Text.Length > 0 And ComboBoxAusladung.Text.Length > 0 And ComboBoxSeitenkantentypLinks.Text.Length > 0 And ComboBoxSeitenkantenfarben.Text.Length > 0 Then
                ' Example: with limits 300 and 2500, an entry of 2600 fails and the message shows
                ' both limits, while 2500 itself passes because both bounds are inclusive.
                If CInt(TextBoxGesamtlaenge.Text) >= minGesamtlaenge And CInt(TextBoxGesamtlaenge.Text) <= maxGesamtlaenge Then
                    Select Case _artikel.Artikelkennzeichen
                        Case "S"
                            ' Values come from the selected rows, not from the box text. If a box
                            ' has no selected row, the indexing below throws and the catch shows
                            ' the message.
                            Dim Typ As DataRowView = ComboBoxTyp.SelectedItem
                            Dim Farbe As DataRowView = ComboBoxFarbe.SelectedItem
                            Dim Ausladung As DataRowView = ComboBoxAusladung.SelectedItem
                            Dim Seitenkantentyp As DataRowView = ComboBoxSeitenkantentypLinks.SelectedItem
                            Dim Seitenkantenfarbe As DataRowView = ComboBoxSeitenkantenfarben.SelectedItem
                            Dim freitext As String = String.Empty
                            ' The position text lists the display values line by line, ending with
                            ' the length and the free position text, with no trailing line break.
                            freitext = "FB Sprela im Zuschnitt:" & vbCrLf
                            freitext = freitext & "Typ: " & vbTab & Typ("anzeigewert") & vbCrLf
                            freitext = freitext & "Farbe: " & Farbe("anzeigewert") & vbCrLf
                            freitext = freitext & "Ausladung: " & Ausladung("anzeigewert") & vbCrLf
                            freitext = freitext & "SK Typ: " & Seitenkantentyp("anzeigewert") & vbCrLf
                            freitext = freitext & "SK Farbe: " & Seitenkantenfarbe("anzeigewert") & vbCrLf
                            freitext = freitext & "Fertigmaß (mm): " & TextBoxGesamtlaenge.Text & vbCrLf
                            freitext = freitext & "Positionstext: " & TextBoxPositionstext.Text
                            ' The order call receives the output codes instead. The side-edge type
                            ' code is passed in two consecutive positions, "01" is a fixed value,
                            ' and the quantity is converted with CDbl.
                            Startform.ArtikelPositionHinzufuegenInnenfensterbankSprela(_artikel.BELSAROArtikelnummer, freitext, CDbl(TextBoxAnzahl.Text), _artikel.Lieferantenartikelnummer, _artikel.EAN, _artikel.VPE, _artikel.Mengeneinheit, _artikel.Min, _artikel.Max, _artikel.Richtmenge, _artikel.Lagerort, _
                            "", "", "", "", Typ("ausgabewert"), Farbe("ausgabewert"), Ausladung("ausgabewert"), "01", TextBoxGesamtlaenge.Text, _
                            Seitenkantentyp("ausgabewert"), Seitenkantentyp("ausgabewert"), TextBoxPositionstext.Text, Seitenkantenfarbe("ausgabewert"), "")
                            ' If the add call throws, this save and the clearing below are
                            ' skipped.
                            letzteOffeneBestellungSpeichern()
                            ' Only the text boxes are cleared; the five selections stay, so the
                            ' same configuration can be added again with another length and
                            ' quantity.
                            TextBoxAnzahl.Text = String.Empty
                            TextBoxGesamtlaenge.Text = String.Empty
                            TextBoxPositionstext.Text = String.Empty
                    End Select
                Else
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
    ''' Reloads the colours for the committed type. Exceptions, such as a missing selection, are
    ''' swallowed silently.
    ''' </summary>
    Private Sub ComboBoxTyp_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxTyp.SelectionChangeCommitted
        Try
            Dim Typ As DataRowView = ComboBoxTyp.SelectedItem
            FarbenEinlesen(Typ("ausgabewert"))
            ' All four lower boxes are unselected so an earlier choice cannot be combined with the
            ' new type. The lower tables keep their rows until their own upstream box is
            ' committed.
            ComboBoxFarbe.SelectedIndex = -1
            ComboBoxAusladung.SelectedIndex = -1
            ComboBoxSeitenkantentypLinks.SelectedIndex = -1
            ComboBoxSeitenkantenfarben.SelectedIndex = -1
        Catch
        End Try
    End Sub

    Private Sub ComboBoxFarbe_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxFarbe.SelectionChangeCommitted
        Try
            Dim Typ As DataRowView = ComboBoxTyp.SelectedItem
            Dim Farbe As DataRowView = ComboBoxFarbe.SelectedItem
            ' Both codes are needed because overhang rows are filtered by type and colour
            ' together.
            AusladungEinlesen(Typ("ausgabewert"), Farbe("ausgabewert"))
            ComboBoxAusladung.SelectedIndex = -1
            ComboBoxSeitenkantentypLinks.SelectedIndex = -1
            ComboBoxSeitenkantenfarben.SelectedIndex = -1
        Catch
        End Try
    End Sub

    Private Sub ComboBoxAusladung_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxAusladung.SelectionChangeCommitted
        Try
            Dim Typ As DataRowView = ComboBoxTyp.SelectedItem
            Dim Farbe As DataRowView = ComboBoxFarbe.SelectedItem
            Dim Ausladung As DataRowView = ComboBoxAusladung.SelectedItem
            ' Also updates the length limits as a side effect of reading the side-edge types.
            SeitenkantenEinlesenLinks(Typ("ausgabewert"), Farbe("ausgabewert"), Ausladung("ausgabewert"))
            ComboBoxSeitenkantentypLinks.SelectedIndex = -1
            ComboBoxSeitenkantenfarben.SelectedIndex = -1
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Parameterless overload that reads the selected side-edge type and reloads its colours.
    ''' Failures, such as no selection, are swallowed.
    ''' </summary>
    Private Sub SeitenkantenfarbenEinlesen()
        Try
            Dim Seitenkantentyp As DataRowView = ComboBoxSeitenkantentypLinks.SelectedItem
            SeitenkantenfarbenEinlesen(Seitenkantentyp("ausgabewert"))
            ComboBoxSeitenkantenfarben.SelectedIndex = -1
        Catch
        End Try
    End Sub

    Private Sub ComboBoxSeitenkantentyp_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxSeitenkantentypLinks.SelectionChangeCommitted
        SeitenkantenfarbenEinlesen()
    End Sub

    Private Sub TextBoxGesamtlaenge_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxGesamtlaenge.KeyPress
        ' Allows only the digits 0 to 9 (codes 48 to 57) and backspace (code 8). Setting Handled
        ' discards every other key, so typed lengths are whole millimetres.
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
            If Asc(e.KeyChar) <> 8 Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub TextBoxAnzahl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxAnzahl.KeyPress
        ' Same filter as the length box, so a typed quantity is always a whole number even though
        ' the add button converts it with CDbl.
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
            If Asc(e.KeyChar) <> 8 Then
                e.Handled = True
            End If
        End If
    End Sub


    Private Sub PictureBoxLinks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxLinks.Click
        Try
            ' Opens a modal picture dialog with the bildurl of the selected side-edge type. With
            ' nothing selected, the cast yields Nothing, the index throws and the empty catch
            ' ignores the click.
            Dim x As String = CType(ComboBoxSeitenkantentypLinks.SelectedItem, DataRowView)("bildurl")
            Dim frm As New artikelbildAnzeige(x)
            frm.ShowDialog()
        Catch
        End Try
    End Sub
End Class
