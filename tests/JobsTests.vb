''' <summary>Jobs of the main window's menus beyond ordering.</summary>
Public Class JobsTests

    <Fact>
    Sub Fensterbank_ein_Eintrag_ist_waehlbar()
        ' A list of one entry: after Load, choosing that entry has to show it, or the add check ("Eingaben prüfen!") never passes.
        Dim ordner = NeuerStammordner()
        Dim fertigung = Path.Combine(ordner, "100234", BelriLin.My.MySettings.Default.OrdnerFertigung.TrimStart("\"c))
        Directory.CreateDirectory(fertigung)
        File.WriteAllText(Path.Combine(fertigung, "werzalit.csv"), "IFB_W;1;Werzalit Exclusiv;EXCL;Weiß;01;200;200;4000;ohne Seitenabschluss;0;;" & vbCrLf)
        Using fenster As New FertigungInnenfensterbankSprela()
            fenster.Show()
            Assert.Equal("", fenster.ComboBoxTyp.Text)
            fenster.ComboBoxTyp.SelectedIndex = 0
            Assert.Equal("Werzalit Exclusiv", fenster.ComboBoxTyp.Text)
        End Using
    End Sub

    <Fact>
    Sub Sortimente_Mailfelder_haben_Breite()
        ' The mail fields appear on a right double-click on the lower toolbar; empty, they still need a width to type in.
        Using fenster As New SortimenteAnzeigen()
            fenster.Show()
            GetType(SortimenteAnzeigen).GetMethod("ToolStrip2_MouseDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(fenster, New Object() {fenster.ToolStrip2, New Windows.Forms.MouseEventArgs(Windows.Forms.MouseButtons.Right, 2, 0, 0, 0)})
            Windows.Forms.Application.DoEvents()
            Assert.True(fenster.TextBoxAnsprechpartner.Width > 0)
            Assert.True(fenster.TextBoxAMailAdresse.Width > 0)
        End Using
    End Sub

    <Fact>
    Sub Deutschland_BELSARO_CSV_mit_deutschem_Dezimalkomma()
        ' The German edition formats quantities in German culture: 2.5 pieces are "2,500", not "2.500" (two thousand five hundred).
        Dim ordner = NeuerStammordner()
        Dim vorher = Threading.Thread.CurrentThread.CurrentCulture
        Try
            Using form As New Startform
                GetType(Startform).GetMethod("laenderEinstellungen", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form, Nothing)
            End Using
            Dim datei = Path.Combine(ordner, "export.csv")
            Assert.Equal("true", common.CSVDateiexportBELSARO(New List(Of Artikel) From {New Artikel("1000100001", "Schraube", "", "", "ST", 1, 2.5)}, datei))
            Assert.Contains(";2,500;2,500;", File.ReadAllText(datei))
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = vorher
        End Try
    End Sub

End Class
