''' <summary>
''' Lets the user pick a delivery address from the list returned by
''' BelriLin.common.KostenstellenAuflisten and hands it back to the caller through two public
''' fields. Load fills the list box, and each selection change shows that object's properties in the
''' property grid. Both choose buttons set AusgewaehlteLieferadresse and Lieferadresseausgewaehlt
''' before closing, and the second one also stores the address as the standard. The toolbar button
''' closes with the flag set to False.
''' </summary>
Public Class LieferanschriftWaehlen

    Private lli As List(Of Lieferadresse)
    Public Lieferadresseausgewaehlt As Boolean = False
    ''' <summary>
    ''' This can hold a value even when the flag is False, for example after saving the standard
    ''' fails, so callers should check the flag first.
    ''' </summary>
    Public AusgewaehlteLieferadresse As Lieferadresse

  
    Private Sub spracheLaden()
        ButtonLieferadresseWaehlenUndStandardHinterlegen.Text = languageModule.lang_LieferanschriftWaehlenForm_label_name_WaehlenUndAlsStandardSpeichern
        ButtonAuswahl.Text = languageModule.lang_LieferanschriftWaehlenForm_label_name_Waehlen
    End Sub

    Private Sub LieferanschriftWaehlen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        spracheLaden()
        LieferanschriftAuslesen()
    End Sub
#Region "Funktionen"
    Private Sub LieferanschriftAuslesen()

            Try
                lli = BelriLin.common.KostenstellenAuflisten

                For i = 0 To lli.Count - 1
                    ListBoxAdresse.Items.Add(lli.Item(i))
                Next
            ' The list box shows each entry's Name property, while SelectedItem stays the whole
            ' Lieferadresse object.
            ListBoxAdresse.DisplayMember = "Name"

            Try
                ' Selecting the first entry fills the property grid through SelectedValueChanged.
                ' An empty list leaves nothing selected, so both choose buttons do nothing.
                If ListBoxAdresse.Items.Count > 0 Then ListBoxAdresse.SelectedIndex = 0
            Catch
            End Try

        Catch
            End Try

    End Sub
#End Region
   
    

    Private Sub ToolStripButton1_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton1.Click
        Lieferadresseausgewaehlt = False
        Me.Close()
    End Sub

    Private Sub ListBoxAdresse_SelectedValueChanged(sender As Object, e As EventArgs) Handles ListBoxAdresse.SelectedValueChanged
        PropertyGrid1.SelectedObject = ListBoxAdresse.SelectedItem
    End Sub

    Private Sub ButtonAuswahl_Click(sender As Object, e As EventArgs) Handles ButtonAuswahl.Click
        If ListBoxAdresse.SelectedItem Is Nothing Then Exit Sub
        Try
            AusgewaehlteLieferadresse = ListBoxAdresse.SelectedItem
            Lieferadresseausgewaehlt = True
            Me.Close()
        Catch
            Lieferadresseausgewaehlt = False
        End Try
    End Sub

    Private Sub ButtonLieferadresseWaehlenUndStandardHinterlegen_Click(sender As Object, e As EventArgs) Handles ButtonLieferadresseWaehlenUndStandardHinterlegen.Click
        If ListBoxAdresse.SelectedItem Is Nothing Then Exit Sub
        Try
            AusgewaehlteLieferadresse = ListBoxAdresse.SelectedItem
            ' The address is assigned before saving, so if saving throws, the form stays open with
            ' the flag False.
            common.StandardLieferadresseSpeichern(CType(ListBoxAdresse.SelectedItem, Lieferadresse))
            Lieferadresseausgewaehlt = True
            Me.Close()
        Catch
            Lieferadresseausgewaehlt = False
        End Try
    End Sub
End Class
