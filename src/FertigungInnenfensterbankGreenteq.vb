' A form that turns choices read from a semicolon-separated catalogue file into one order position
' for a cut-to-size window sill. Load builds four tables in the shared DataSet, binds each to a
' combo box and fills only the type list. Each committed choice re-reads the file, filtered by the
' output values of the earlier choices, fills the next list and unselects the later boxes. The
' last step also sets the allowed length range. The add button checks the inputs, builds the
' position text, hands the output values to Startform and saves the open order.
Imports System.IO

Public Class FertigungInnenfensterbankGreenteq

    ''' <summary>
    ''' Load sets the flag to "Q", which is the only case ButtonHinzufuegen_Click acts on.
    ''' </summary>
    Private _artikel As New Artikel("", "")

    ''' <summary>
    ''' Each table holds anzeigewert, the text shown in its combo box, and ausgabewert, the value
    ''' used to filter the next list and passed on with the position. The side-edge table also holds
    ''' bildurl for PictureBoxLinks_Click.
    ''' </summary>
    Private ds As New DataSet("innenfensterbank")
    ''' <summary>
    ''' Defaults are 1 to 5999 mm. SeitenkantenEinlesenLinks overwrites them and nothing resets
    ''' them, so limits from an earlier Ausladung stay in force when newly matching rows carry no
    ''' numbers.
    ''' </summary>
    Private minGesamtlaenge As Integer = 1
    Private maxGesamtlaenge As Integer = 5999

    Private Sub FertigungInnenfensterbank_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        _artikel.Artikelkennzeichen = "Q"

        ' Clearing first keeps the Add calls below from meeting tables of the same name already in
        ' the set.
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

        ' Only DisplayMember is set, so SelectedItem is a DataRowView and the handlers read
        ' ausgabewert from it directly.
        ComboBoxTyp.DataSource = ds.Tables("typ")
        ComboBoxTyp.DisplayMember = "anzeigewert"

        ComboBoxFarbe.DataSource = ds.Tables("farbe")
        ComboBoxFarbe.DisplayMember = "anzeigewert"

        ComboBoxAusladung.DataSource = ds.Tables("ausladung")
        ComboBoxAusladung.DisplayMember = "anzeigewert"

        ComboBoxSeitenkantentypLinks.DataSource = ds.Tables("seitenkantelinks")
        ComboBoxSeitenkantentypLinks.DisplayMember = "anzeigewert"

        Call TypenEinlesen()

        ' Binding selects the first row. Unselecting blanks the text (a blank Text alone keeps the row
        ' selected under Mono, so choosing it showed nothing), so the empty-text check in
        ' ButtonHinzufuegen_Click fails until the user has picked each field.
        ComboBoxTyp.SelectedIndex = -1
        ComboBoxFarbe.SelectedIndex = -1
        ComboBoxAusladung.SelectedIndex = -1
        ComboBoxSeitenkantentypLinks.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' Fills the type list from fields 2 (shown) and 3 (output) of every line with at least four
    ''' fields. For example, "a;b;Typ X;TX" gives the row ("Typ X", "TX"). A missing file leaves the
    ''' list empty without any message, and read errors appear in a message box.
    ''' </summary>
    Private Sub TypenEinlesen()
        Try
            ds.Tables("typ").Clear()

            Dim EINLESEN As New FileInfo(My.Settings.OrdnerStamm & "\" & BELSAROKundennummer & My.Settings.OrdnerFertigung & "\greenteq.csv")
            If EINLESEN.Exists Then
                Dim SR As StreamReader = New StreamReader(EINLESEN.FullName)
                ' The text is split on CR LF only, so a file with bare LF line ends arrives as one
                ' long line. A trailing empty line is skipped by the field-count check.
                Dim InhaltelleStr() As String = Split(SR.ReadToEnd, vbNewLine)
                SR.Dispose()

                For Each Zeile As String In InhaltelleStr
                    Dim icols() As String = Split(Zeile, ";")

                    If icols.Length >= 4 Then

                        Dim vorhanden As Boolean = False
                        For Each r As DataRow In ds.Tables("typ").Rows
                            ' The duplicate check compares the shown text, so when two lines share
                            ' a name, the output value of the first line is kept.
                            If r("anzeigewert") = icols(2) Then
                                vorhanden = True
                            End If
                        Next
                        If Not vorhanden Then
                            ds.Tables("typ").Rows.Add(icols(2), icols(3))
                        End If

                    End If
                Next

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Lists colours for one type by matching field 3 against the type's output value, not its
    ''' shown text. It needs six fields and takes field 4 as shown text and field 5 as output.
    ''' </summary>
    Private Sub FarbenEinlesen(ByVal typ As String)
        Try
            ds.Tables("farbe").Clear()

            Dim EINLESEN As New FileInfo(My.Settings.OrdnerStamm & "\" & BELSAROKundennummer & My.Settings.OrdnerFertigung & "\greenteq.csv")
            If EINLESEN.Exists Then
                Dim SR As StreamReader = New StreamReader(EINLESEN.FullName)
                Dim InhaltelleStr() As String = Split(SR.ReadToEnd, vbNewLine)
                SR.Dispose()

                For Each Zeile As String In InhaltelleStr
                    Dim icols() As String = Split(Zeile, ";")

                    If icols.Length >= 6 Then
                        If icols(3) = typ Then
                            Dim vorhanden As Boolean = False
                            For Each r As DataRow In ds.Tables("farbe").Rows
                                If r("anzeigewert") = icols(4) Then
                                    vorhanden = True
                                End If
                            Next
                            If Not vorhanden Then
                                ds.Tables("farbe").Rows.Add(icols(4), icols(5))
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
    ''' Matches on the type in field 3 and the colour in field 5, both output values. Field 6 serves
    ''' as both shown text and output, so the Ausladung value passed on is exactly what the user
    ''' sees.
    ''' </summary>
    Private Sub AusladungEinlesen(ByVal typ As String, ByVal farbe As String)
        Try
            ds.Tables("ausladung").Clear()

            Dim EINLESEN As New FileInfo(My.Settings.OrdnerStamm & "\" & BELSAROKundennummer & My.Settings.OrdnerFertigung & "\greenteq.csv")
            If EINLESEN.Exists Then
                Dim SR As StreamReader = New StreamReader(EINLESEN.FullName)
                Dim InhaltelleStr() As String = Split(SR.ReadToEnd, vbNewLine)
                SR.Dispose()

                For Each Zeile As String In InhaltelleStr
                    Dim icols() As String = Split(Zeile, ";")

                    If icols.Length >= 7 Then
                        If icols(3) = typ And icols(5) = farbe Then
                            Dim vorhanden As Boolean = False
                            For Each r As DataRow In ds.Tables("ausladung").Rows
                                If r("anzeigewert") = icols(6) Then
                                    vorhanden = True
                                End If
                            Next
                            If Not vorhanden Then
                                ds.Tables("ausladung").Rows.Add(icols(6), icols(6))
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
    ''' Needs 13 fields and matches type, colour and Ausladung in fields 3, 5 and 6. Field 9 is
    ''' shown, field 10 is the output and field 12 is the picture path.
    ''' </summary>
    Private Sub SeitenkantenEinlesenLinks(ByVal typ As String, ByVal farbe As String, ByVal Ausladung As String)
        Try
            ds.Tables("seitenkantelinks").Clear()

            Dim EINLESEN As New FileInfo(My.Settings.OrdnerStamm & "\" & BELSAROKundennummer & My.Settings.OrdnerFertigung & "\greenteq.csv")
            If EINLESEN.Exists Then
                Dim SR As StreamReader = New StreamReader(EINLESEN.FullName)
                Dim InhaltelleStr() As String = Split(SR.ReadToEnd, vbNewLine)
                SR.Dispose()

                For Each Zeile As String In InhaltelleStr
                    Dim icols() As String = Split(Zeile, ";")

                    If icols.Length >= 13 Then
                        If icols(3) = typ And icols(5) = farbe And icols(6) = Ausladung Then
                            Dim vorhanden As Boolean = False
                            For Each r As DataRow In ds.Tables("seitenkantelinks").Rows
                                If r("anzeigewert") = icols(9) Then
                                    vorhanden = True
                                End If
                            Next
                            If Not vorhanden Then
                                ds.Tables("seitenkantelinks").Rows.Add(icols(9), icols(10), icols(12))
                            End If

                            ' The limits are taken from every matching row, including rows skipped
                            ' as duplicates, so the last matching row wins. For example, 100 and
                            ' then 200 in field 7 leave a minimum of 200.
                            If IsNumeric(icols(7)) Then
                                minGesamtlaenge = icols(7)
                            End If

                            If IsNumeric(icols(8)) Then
                                maxGesamtlaenge = icols(8)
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
            ' `And` evaluates every operand, which is harmless here. Pasted non-digit text is
            ' stopped by IsNumeric, because the KeyPress filters only catch typing.
            If IsNumeric(TextBoxAnzahl.Text) And _
                IsNumeric(TextBoxGesamtlaenge.Text) And _
                ComboBoxTyp.Text.Length > 0 And _
                ComboBoxFarbe.Text.Length > 0 And _
                ComboBoxAusladung.Text.Length > 0 And _
                ComboBoxSeitenkantentypLinks.Text.Length > 0 Then

                ' Both bounds are inclusive. With limits 300 and 3000, 3000 passes and 3001 shows
                ' the limits. A digit string too long for CInt throws an exception, and the outer
                ' Catch shows its message.
                If CInt(TextBoxGesamtlaenge.Text) >= minGesamtlaenge And CInt(TextBoxGesamtlaenge.Text) <= maxGesamtlaenge Then


                    ' With any other flag nothing is added and no message appears.
                    Select Case _artikel.Artikelkennzeichen
                        Case "Q"
                            Dim rowTyp As DataRowView = ComboBoxTyp.SelectedItem
                            Dim rowFarbe As DataRowView = ComboBoxFarbe.SelectedItem
                            Dim rowAusladung As DataRowView = ComboBoxAusladung.SelectedItem
                            Dim rowSeitenkantenLinks As DataRowView = ComboBoxSeitenkantentypLinks.SelectedItem


                            Dim positionstext As String = String.Empty

                            positionstext &= "FB greenteQ im Zuschnitt:" & vbNewLine
                            positionstext &= "Typ: " & vbTab & rowTyp("anzeigewert") & vbNewLine
                            positionstext &= "Farbe: " & rowFarbe("anzeigewert") & vbNewLine
                            positionstext &= "Ausladung: " & rowAusladung("anzeigewert") & vbNewLine
                            positionstext &= "SK Typ: " & rowSeitenkantenLinks("anzeigewert") & vbNewLine
                            positionstext &= "Fertigmaß (mm): " & TextBoxGesamtlaenge.Text & vbNewLine
                            positionstext &= "Positionstext: " & TextBoxPositionstext.Text

                            ' Only ausgabewert values go into the fields. The side-edge value
                            ' fills two arguments, and "01" is always passed in the same place.
                            ' The quantity is converted with CDbl.
                            Startform.ArtikelPositionHinzufuegenInnenfensterbankGreenteQ(_artikel.BELSAROArtikelnummer, positionstext, CDbl(TextBoxAnzahl.Text), _artikel.Lieferantenartikelnummer, _artikel.EAN, _artikel.VPE, _artikel.Mengeneinheit, _artikel.Min, _artikel.Max, _artikel.Richtmenge, _artikel.Lagerort, "", "", "", "", rowTyp("ausgabewert"), rowFarbe("ausgabewert"), rowAusladung("ausgabewert"), "01", TextBoxGesamtlaenge.Text, rowSeitenkantenLinks("ausgabewert"), rowSeitenkantenLinks("ausgabewert"), TextBoxPositionstext.Text, "", "")

                            ' After the order is saved, only the text boxes are emptied. The combo
                            ' choices stay, so another length of the same configuration can be
                            ' entered at once.
                            Call OrderFunktionen.letzteOffeneBestellungSpeichern()
                            TextBoxAnzahl.Text = String.Empty
                            TextBoxGesamtlaenge.Text = String.Empty
                            TextBoxPositionstext.Text = String.Empty
                    End Select
                Else
                    MsgBox("Bitte Gesamtlänge prüfen!" & vbNewLine & vbNewLine & _
                           "Kleinstmögliche Gesamtlänge: " & minGesamtlaenge & vbNewLine & _
                           "Größtmögliche Gesamtlänge: " & maxGesamtlaenge, MsgBoxStyle.OkOnly, "Fehler")
                End If
            Else

                MsgBox("Eingaben prüfen!")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    'Nur Ziffer auslassen
    Private Sub TextBoxGesamtlaenge_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxGesamtlaenge.KeyPress
        ' Swallows every key outside 0 to 9 except backspace, so the length can only be a whole
        ' number of millimetres when typed.
        Dim taste As Integer = Asc(e.KeyChar)

        If taste < Asc("0") OrElse taste > Asc("9") Then
            If taste = Asc(vbBack) Then
            Else
                e.Handled = True
                Exit Sub
            End If
        End If
    End Sub

    'Nur Ziffer auslassen
    Private Sub TextBoxAnzahl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxAnzahl.KeyPress
        ' Same filter as the length box, so a typed quantity is a whole number even though it is
        ' later read with CDbl.
        Dim taste As Integer = Asc(e.KeyChar)

        If taste < Asc("0") OrElse taste > Asc("9") Then
            If taste = Asc(vbBack) Then
            Else
                e.Handled = True
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted fires only on user choices, so setting SelectedIndex to -1 below
    ''' does not trigger these handlers again. The Ausladung and side-edge tables keep their old
    ''' rows until the next choices reload them.
    ''' </summary>
    Private Sub ComboBoxTyp_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxTyp.SelectionChangeCommitted
        Try
            Dim rowTyp As DataRowView = ComboBoxTyp.SelectedItem

            Call FarbenEinlesen(rowTyp("ausgabewert"))

            ComboBoxFarbe.SelectedIndex = -1
            ComboBoxAusladung.SelectedIndex = -1
            ComboBoxSeitenkantentypLinks.SelectedIndex = -1
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Needs a selected type. If there is none, rowTyp is Nothing, the indexer throws and the empty
    ''' Catch silently skips the reload.
    ''' </summary>
    Private Sub ComboBoxFarbe_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxFarbe.SelectionChangeCommitted
        Try
            Dim rowTyp As DataRowView = ComboBoxTyp.SelectedItem
            Dim rowFarbe As DataRowView = ComboBoxFarbe.SelectedItem

            Call AusladungEinlesen(rowTyp("ausgabewert"), rowFarbe("ausgabewert"))

            ComboBoxAusladung.SelectedIndex = -1
            ComboBoxSeitenkantentypLinks.SelectedIndex = -1
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Loading the side edges here also updates minGesamtlaenge and maxGesamtlaenge, so the length
    ''' check depends on the Ausladung chosen last.
    ''' </summary>
    Private Sub ComboBoxAusladung_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxAusladung.SelectionChangeCommitted
        Try
            Dim rowTyp As DataRowView = ComboBoxTyp.SelectedItem
            Dim rowFarbe As DataRowView = ComboBoxFarbe.SelectedItem
            Dim rowAusladung As DataRowView = ComboBoxAusladung.SelectedItem


            Call SeitenkantenEinlesenLinks(rowTyp("ausgabewert"), rowFarbe("ausgabewert"), rowAusladung("ausgabewert"))

            ComboBoxSeitenkantentypLinks.SelectedIndex = -1
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Opens the picture of the selected side edge in a modal dialog. With no selection,
    ''' SelectedItem is Nothing, the empty Catch swallows the exception and nothing happens.
    ''' </summary>
    Private Sub PictureBoxLinks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxLinks.Click
        Try
            Dim rowLinks As DataRowView = ComboBoxSeitenkantentypLinks.SelectedItem

            Dim BILD As New artikelbildAnzeige(rowLinks("bildurl"))
            BILD.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

End Class
