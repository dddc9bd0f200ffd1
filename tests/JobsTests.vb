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

End Class
